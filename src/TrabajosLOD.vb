' Builds the list of work records behind each management entry of the ENVIO_LIBRO_ORDENES_A_CSCAE
' type that has no cancellation date, narrowed by a status code. ObtieneTrabajosLOD composes one
' filtered query and projects it into TrabajosLOD objects. It then reuses the same query to load
' the architects, the owners and the other completed entries of the same documents, each in its
' own round trip. These lists are matched in memory by work id to fill Promotores, Arquitectos and
' UsuarioGestion.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.SqlServer


Public Class TrabajosLOD
    ''' <summary>
    ''' The values are the ones expected in the Estado argument of ObtieneTrabajosLOD, and each
    ''' picks a filter on the realization and confirmation dates.
    ''' </summary>
    Public Enum EstadoLODEnum
        PENDIENTE_COMUNICACIÓN_CSCAE = 1
        PENDIENTE_CONFIRMACIÓN_CSCAE = 2
        CONFIRMADO_POR_CSCAE = 3
    End Enum

    Public Property idGestion As Integer
    Public Property idTrabajo As Integer
    Public Property NumeroExpediente As String
    Public Property NTL As String
    Public Property DescripcionTrabajo As String
    Public Property TipoDomicilio As String
    Public Property ClaseTrabajo As String
    Public Property GrupoTrabajo As String
    Public Property FechaCreacionDocumento As Date?
    Public Property CodigoPostal As String
    Public Property Provincia As String
    Public Property Municipio As String
    Public Property Domicilio As String
    Public Property Promotores As String
    Public Property Propiedades As IEnumerable(Of String)
    Public Property Arquitectos As String
    Public Property Colegiados As IEnumerable(Of String)
    Public Property FechaArchivo As Date?
    Public Property FechaComunicadoCSCAE As Date?
    Public Property FechaConfirmadoCSCAE As Date?
    Public Property UsuarioGestion As String
    Public ReadOnly Property Localizacion As String
        Get
            ' Trim removes the joining space when either part is empty, so an empty type with
            ' "Mayor 3" gives "Mayor 3".
            Return (TipoDomicilio & " " & Domicilio).Trim()
        End Get
    End Property
    Public Shared Function ObtieneTrabajosLOD(bd As norviVan.BRISATRAEntities, Estado As Integer) As List(Of TrabajosLOD)
        Dim tipoGestionLOD As Integer = gestionesdocumentos.TiposGestionesENUM.ENVIO_LIBRO_ORDENES_A_CSCAE
        ' The query is deferred, and every later query builds on it, so all the lists cover the
        ' same set of entries.
        Dim q = bd.gestionesdocumentos.Where(Function(x) x.TipoGestion = tipoGestionLOD AndAlso x.FechaAnulacion = Nothing)
        Select Case Estado
            Case EstadoLODEnum.PENDIENTE_COMUNICACIÓN_CSCAE
                q = q.Where(Function(x) x.FechaRealizacion.HasValue = False)
            ' Only records already communicated and not yet confirmed appear here.
            Case EstadoLODEnum.PENDIENTE_CONFIRMACIÓN_CSCAE
                q = q.Where(Function(x) x.FechaRealizacion.HasValue AndAlso x.FechaConfirmacion.HasValue = False)
            Case EstadoLODEnum.CONFIRMADO_POR_CSCAE
                q = q.Where(Function(x) x.FechaConfirmacion.HasValue)
            ' Any other Estado value adds no filter, so entries in all three states are returned.
            Case Else
        End Select
        ' ToList runs the query here, and the navigation chains become joins in a single
        ' statement.
        Dim r = (From x In q
                 Select New TrabajosLOD With {
                    .idGestion = x.idGestion,
                    .idTrabajo = x.Documentos.idTrabajo,
                    .NumeroExpediente = x.Documentos.Trabajos.NumeroExpediente,
                    .NTL = x.Documentos.Trabajos.NTL,
                    .DescripcionTrabajo = x.Documentos.Trabajos.DescripcionTrabajo,
                    .TipoDomicilio = x.Documentos.Trabajos.Enumeraciones3.Descripcion,
                    .ClaseTrabajo = x.Documentos.Trabajos.ClaseTrabajo,
                    .GrupoTrabajo = x.Documentos.Trabajos.GruposTrabajo.Descripcion,
                    .FechaCreacionDocumento = x.Documentos.FechaCreacion,
                    .FechaArchivo = x.Documentos.FechaEstado,
                    .FechaComunicadoCSCAE = x.FechaRealizacion,
                    .FechaConfirmadoCSCAE = x.FechaConfirmacion,
                    .CodigoPostal = x.Documentos.Trabajos.CodigoPostal,
                    .Provincia = x.Documentos.Trabajos.Municipios.Provincias.Nombre,
                    .Municipio = x.Documentos.Trabajos.Municipios.Nombre,
                    .Domicilio = x.Documentos.Trabajos.Domicilio
                     }).ToList()

        'Obtiene las fechas de ultima actualizacion de los datos a publicar
        Dim gd As IQueryable(Of gestionesdocumentos)
        ' This starts only from entries with no realization date, then takes every entry of any
        ' type on their documents that has both a date and a user. For the other two states, e is
        ' therefore empty and UsuarioGestion stays unset.
        gd = q.Where(Function(x) x.FechaRealizacion.HasValue = False).Select(Function(x) x.Documentos).SelectMany(Function(x) x.gestionesdocumentos).Where(Function(x) x.FechaRealizacion.HasValue And x.idUsuario.HasValue)
        Dim e = (From x In gd
                 Select New With {x.Documentos.idTrabajo, x.idUsuario, x.FechaRealizacion}).ToList

        'ARQUITECTOS 

        Dim bdArq = q.SelectMany(Function(x) x.Documentos.ArqInter)
        ' There is one row per architect link, so the same name can repeat for a work; the loop
        ' below removes repeats.
        Dim iq = (From x In bdArq
                  Select New With {.Colegiado = x.Colegiados.Apellidos & ", " & x.Colegiados.Nombre, x.Documentos.idTrabajo}).ToList

        'PROMOTORES

        Dim bdPro = q.SelectMany(Function(x) x.Documentos.Propiedades)
        Dim pq = (From x In bdPro
                  Select New With {.Propiedad = x.Entidades.RazonSocial, x.Documentos.idTrabajo}).ToList


        'Trata el resultado

        Dim usus = bd.usuarios.ToList

        For Each j In r
            ' Grouping by name and keeping the first of each group lists each owner once, so A, A,
            ' B becomes "A; B".
            Dim caso = pq.Where(Function(x) x.idTrabajo = j.idTrabajo).GroupBy(Function(x) x.Propiedad).Select(Function(x) x.FirstOrDefault).ToList
            j.Promotores = ""
            For Each z In caso
                j.Promotores &= z.Propiedad & "; "
            Next
            ' The loop leaves a trailing "; ", which Trim and TrimEnd remove; with no owners the
            ' value stays "".
            j.Promotores = j.Promotores.Trim.TrimEnd(";"c)

            Dim casoArq = iq.Where(Function(x) x.idTrabajo = j.idTrabajo).GroupBy(Function(x) x.Colegiado).Select(Function(x) x.FirstOrDefault).ToList
            j.Arquitectos = ""
            For Each z In casoArq
                j.Arquitectos &= z.Colegiado & "; "
            Next
            j.Arquitectos = j.Arquitectos.Trim.TrimEnd(";"c)

            ' The most recently completed entry for the work chooses the user, and First throws if
            ' its idUsuario matches no loaded user.
            Dim obj = e.Where(Function(x) x.idTrabajo = j.idTrabajo).OrderByDescending(Function(x) x.FechaRealizacion).FirstOrDefault
            If obj IsNot Nothing Then j.UsuarioGestion = usus.First(Function(x) x.idUsuario = obj.idUsuario.Value).Usuario

        Next

        Return r
    End Function
End Class

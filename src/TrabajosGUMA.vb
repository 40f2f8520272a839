' Builds the list of works for the GUMA screen: it selects works whose documents have an
' ENVIO_A_GUMA entry and a document expedient number, optionally keeping only entries not yet
' performed, and loads their base data in one query. It then loads the related architects,
' property owners, request dates, completed entries and all users into memory. Each work is filled
' from those lists by matching idTrabajo.
Imports System.Data.Entity

Public Class TrabajosGUMA
    Public Property idTrabajo As Integer

    Public Property NumeroExpediente As String

    Public Property NTL As String

    Public Property DescripcionTrabajo As String

    Public Property TipoDomicilio As String

    Public Property ClaseTrabajo As String

    Public Property GrupoTrabajo As String

    Public Property FechaCreacion As Date?

    Public Property CodigoPostal As String

    Public Property Provincia As String

    Public Property Municipio As String

    Public Property Domicilio As String

    ''' <summary>
    ''' Filled after the query with the distinct property owner names of the work, joined by "; ".
    ''' </summary>
    Public Property Promotores As String

    Public Property Propiedades As IEnumerable(Of String)

    Public Property Arquitectos As String

    Public Property Colegiados As IEnumerable(Of String)

    Public Property FechaSolicitud As Date?

    Public Property UsuarioGestion As String

    Public ReadOnly Property Localizacion As String
        Get
            ' The & operator treats Nothing as empty, so a missing TipoDomicilio with Domicilio
            ' "Mayor 3" gives " Mayor 3", and Trim turns that into "Mayor 3".
            Return (TipoDomicilio & " " & Domicilio).Trim
        End Get
    End Property

    Public Shared Function ObtieneTrabajosGUMA(bd As BRISATRAEntities, IncluirYaTramitados As Boolean) As List(Of TrabajosGUMA)
        Dim bdQ = bd.gestionesdocumentos.Where(Function(x) x.TipoGestion = gestionesdocumentos.TiposGestionesENUM.ENVIO_A_GUMA And x.Documentos.NumeroExpedienteDocumento IsNot Nothing)

        ' Takes every completed entry of any type on the matched documents, not only GUMA ones, as
        ' long as it has a date and a user.
        Dim bdQGestiones = bdQ.Select(Function(x) x.Documentos).SelectMany(Function(x) x.gestionesdocumentos).Where(Function(x) x.FechaRealizacion IsNot Nothing AndAlso x.idUsuario IsNot Nothing)
        Dim bdGestionesRealizadas = bdQGestiones.Select(Function(x) New With {
                        .idTrabajo = x.Documentos.idTrabajo,
                        .idUsuario = x.idUsuario,
                        .FechaRealizacion = x.FechaRealizacion
                        }).ToList
        If Not IncluirYaTramitados Then bdQ = bdQ.Where(Function(x) x.FechaRealizacion Is Nothing)
        ' Any becomes an existence test, so a work with several matching documents still yields a
        ' single TrabajosGUMA.
        Dim bdTrabajos = bd.Trabajos.Where(Function(t) bdQ.Any(Function(x) x.Documentos.idTrabajo = t.idTrabajo)).Select(Function(x) New TrabajosGUMA With {
                        .idTrabajo = x.idTrabajo,
                        .NumeroExpediente = x.NumeroExpediente,
                        .NTL = x.NTL,
                        .DescripcionTrabajo = x.DescripcionTrabajo,
                        .TipoDomicilio = x.Enumeraciones3.Descripcion,
                        .ClaseTrabajo = x.ClaseTrabajo,
                        .GrupoTrabajo = x.GruposTrabajo.Descripcion,
                        .FechaCreacion = x.FechaCreacion,
                        .CodigoPostal = x.CodigoPostal,
                        .Provincia = x.Municipios.Provincias.Nombre,
                        .Municipio = x.Municipios.Nombre,
                        .Domicilio = x.Domicilio
                    }).ToList

        Dim bdQArquitectos = bdQ.SelectMany(Function(x) x.Documentos.ArqInter).Select(Function(x) New With {
                        .Colegiado = x.Colegiados.Apellidos & ", " & x.Colegiados.Nombre,
                        .idTrabajo = x.Documentos.idTrabajo
                        }).ToList


        Dim bdQPropiedades = bdQ.SelectMany(Function(x) x.Documentos.Propiedades).Select(Function(x) New With {
                       .Propiedad = x.Entidades.RazonSocial,
                       .idTrabajo = x.Documentos.idTrabajo
                       }).ToList


        Dim bdQFechaSolicitud = bdQ.Where(Function(x) x.Documentos.TiposDocumentos.Codigo = "AD.GUMA").Select(Function(x) New With {
                        .Fecha = x.FechaCreacion,
                        .idTrabajo = x.Documentos.idTrabajo
                        }).ToList


        ' Users are loaded once so the loop can look them up without a query per work.
        Dim bdUsuarios = bd.usuarios.ToList

        For Each bdT In bdTrabajos

            'la relación uno a muchos con promotor colgiado se presenta como un único registro con los datos separados por ";" 
            Dim bdP = bdQPropiedades.Where(Function(x) x.idTrabajo = bdT.idTrabajo).GroupBy(Function(x) x.Propiedad).Select(Function(x) x.FirstOrDefault).ToList
            Dim strP As String = ""
            For Each pr In bdP
                strP &= pr.Propiedad & "; "
            Next
            ' "A; B; " becomes "A; B;" after Trim and then "A; B" after TrimEnd. A work with no
            ' owners gets an empty string.
            bdT.Promotores = strP.Trim.TrimEnd(";")

            Dim bdA = bdQArquitectos.Where(Function(x) x.idTrabajo = bdT.idTrabajo).GroupBy(Function(x) x.Colegiado).Select(Function(x) x.FirstOrDefault).ToList
            Dim strA As String = ""
            For Each arq In bdA
                strA &= arq.Colegiado & "; "
            Next
            bdT.Arquitectos = strA.Trim.TrimEnd(";")

            ' If several AD.GUMA documents match, the first one in the loaded list supplies the
            ' date. With none, FechaSolicitud stays Nothing.
            Dim bdF = bdQFechaSolicitud.FirstOrDefault(Function(x) x.idTrabajo = bdT.idTrabajo)
            If bdF IsNot Nothing Then
                bdT.FechaSolicitud = bdF.Fecha
            End If

            ' Picks the entry with the latest FechaRealizacion, so UsuarioGestion is the user who
            ' acted most recently on the work.
            Dim bdGR = bdGestionesRealizadas.Where(Function(x) x.idTrabajo = bdT.idTrabajo).OrderByDescending(Function(x) x.FechaRealizacion).FirstOrDefault
            If bdGR IsNot Nothing Then bdT.UsuarioGestion = bdUsuarios.First(Function(x) x.idUsuario = bdGR.idUsuario.Value).Usuario

        Next

        Return bdTrabajos
    End Function

End Class

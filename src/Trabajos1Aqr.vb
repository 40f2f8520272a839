' Represents one work entry in a listing of works tied to a colegiado, and builds that listing.
' The shared ObtieneTrabajos1Arq queries works that have no expediente number. It takes them from
' two sources, ArqInter links and works the colegiado created, projects them into instances, and
' then fills Promotores from a separate raw SQL query. The read-only properties derive display
' text, a sort key and a query string from the loaded fields, and Orden and AnnoExpediente share
' the same branch test. The _Mod properties place an optional local override over the loaded
' OcultarEnTrabajosRecientes and DescripcionTrabajo values.
Imports tsl5.Extensiones

Public Class Trabajos1Aqr
    Property idTrabajo As Integer
    Property NumeroExpediente As String
    Property NTL As String
    Property DescripcionTrabajo As String
    Property Localizacion As String
    Property ClaseTrabajo As String

    Property GrupoTrabajo As String

    Property FechaCreacion As Date?
    Property CodigoPostal As String
    Property Provincia As String
    Property Municipio As String
    Property Domicilio As String
    Property Promotores As String
    Property OcultarEnTrabajosRecientes As Boolean
    Property Propiedades As IEnumerable(Of String)
    ''' <summary>
    ''' Joins four fields with CRLF between them. Promotores is filled only by ObtieneTrabajos1Arq,
    ''' so on instances built elsewhere the last line can be empty.
    ''' </summary>
    Public ReadOnly Property ResumenTrabajo As String
        Get
            Dim sResumen As String
            sResumen = ClaseTrabajo & vbCrLf
            sResumen = sResumen & Domicilio & vbCrLf
            sResumen = sResumen & Municipio & vbCrLf
            sResumen = sResumen & Promotores
            Return sResumen
        End Get
    End Property
    Public ReadOnly Property ObtenerUrl As String
        Get
            ' The cl value is the SHA1 of a fixed prefix followed by idTrabajo, so it can be
            ' recomputed from the id alone. Orden supplies the ord value.
            Dim cs As String = tsl5.crypt.SHA1("GarsaNor." & idTrabajo)
            Return "ord=" & Orden & "&id=" & idTrabajo.ToString & "&cl=" & cs
        End Get
    End Property

    Public ReadOnly Property Orden As String
        Get
            ' The creation year is used when there is no expediente number, or when NTL is set and
            ' a creation date exists. With neither a number nor a date the key is "0".
            If NumeroExpediente.NothingAVacio = "" OrElse (NTL.NothingAVacio <> "" AndAlso FechaCreacion IsNot Nothing) Then
                If FechaCreacion IsNot Nothing Then
                    Return FechaCreacion.Value.Year.ToString
                Else
                    Return "0"
                End If
            Else

                ' NumeroExpediente is non-empty here, so NumeroExpedienteExtendido returns it
                ' unchanged; for example "05/123" gives "2005-05-123".
                Return AnnoExpediente.ToString & "-" & NumeroExpedienteExtendido.Replace("/", "-")
            End If
        End Get
    End Property
    Public ReadOnly Property AnnoExpediente As Integer
        Get
            ' Same test as Orden, so both always take matching branches; change them together.
            If NumeroExpediente.NothingAVacio = "" OrElse (NTL.NothingAVacio <> "" AndAlso FechaCreacion IsNot Nothing) Then
                If FechaCreacion IsNot Nothing Then
                    Return FechaCreacion.Value.Year
                Else
                    Return 0
                End If
            Else
                ' Every number starting with "A" is placed in 1980, whatever its digits.
                If NumeroExpediente.StartsWith("A") Then
                    Return 1980
                Else
                    ' Takes the part before the first "/" with any "R" removed and converts it
                    ' implicitly, so "R95/7" gives 95. A part that is not numeric makes the
                    ' conversion throw.
                    Dim iAnno As Integer = NumeroExpediente.Split("/")(0).Replace("R", "")
                    ' Values above 80 map to the 1900s and the rest to the 2000s: 95 gives 1995, 5
                    ' gives 2005 and 80 gives 2080.
                    If iAnno > 80 Then
                        Return 1900 + iAnno
                    Else
                        Return 2000 + iAnno
                    End If
                End If
            End If
        End Get
    End Property
    Public ReadOnly Property NumeroExpedienteExtendido As String
        Get
            If NumeroExpediente.NothingAVacio = "" Then
                Return "* PENDIENTE ASIGNAR *"
            Else
                Return NumeroExpediente
            End If
        End Get
    End Property
    Public Property OcultarEnTrabajosRecientes_Mod As Boolean
        Get
            ' A Nothing field means no override was set, so the loaded value is returned.
            If _OcultarEnTrabajosRecientes_Mod IsNot Nothing Then
                Return _OcultarEnTrabajosRecientes_Mod
            Else
                Return OcultarEnTrabajosRecientes
            End If
        End Get
        Set(ByVal value As Boolean)
            _OcultarEnTrabajosRecientes_Mod = value
        End Set
    End Property
    Public _OcultarEnTrabajosRecientes_Mod As Boolean?

    Public Property DescripcionTrabajo_Mod As String
        Get
            ' A separate flag is checked because Nothing is a valid override for a string. Setting
            ' Nothing therefore still hides DescripcionTrabajo.
            If _bDescripcionTrabajo_Mod IsNot Nothing Then
                Return _DescripcionTrabajo_Mod
            Else
                Return DescripcionTrabajo
            End If
        End Get
        Set(ByVal value As String)
            _DescripcionTrabajo_Mod = value
            _bDescripcionTrabajo_Mod = True
        End Set
    End Property

    Public _bDescripcionTrabajo_Mod As Boolean?
    Public _DescripcionTrabajo_Mod As String
    Public Shared Function ObtieneTrabajos1Arq(ByVal bd As BRISATRAEntities, ByVal TrabajosVisado As Boolean, ByVal idColegiado As Integer, ByVal Recientes As Boolean) As List(Of Trabajos1Aqr)
        ' First throws if no enumeration carries the chosen code; TrabajosVisado selects which
        ' code is looked up.
        Dim iTipoTrabajo = bd.Enumeraciones.First(Function(x) x.Codigo = If(TrabajosVisado, "TIPTRA.VISADO", "TIPTRA.REGISTRO")).idEnumeracion
        ' The 30-day cutoff is taken from AhoraSqlServer(bd) rather than the local clock.
        Dim ini_RestarmeCuandoAproxRecientes = AhoraSqlServer(bd).AddDays(-30)
        Dim Enviado = 9
        Dim Enviado_desv = 12
        Dim Preliminar = 1

        Dim result As IOrderedQueryable(Of Trabajos)
        If Recientes Then
            ' Union merges works found through the colegiado's ArqInter links with works he
            ' created, so a work reached both ways appears once. The state exclusions (9, 12, 1)
            ' and the date filter apply only to the ArqInter side.
            result = (From x In bd.ArqInter
                Where x.idColegiado = idColegiado AndAlso
                x.Documentos.Trabajos.NumeroExpediente Is Nothing AndAlso
                x.Documentos.Trabajos.idTipoActuacion = iTipoTrabajo AndAlso
                x.Documentos.Trabajos.OcultarEnTrabajosRecientes=False And
                (
                    x.Documentos.idEstado <> Enviado AndAlso
                    x.Documentos.idEstado <> Enviado_desv AndAlso
                    x.Documentos.idEstado <> Preliminar AndAlso
                    x.Documentos.FechaEstado > CType(ini_RestarmeCuandoAproxRecientes, Date?)
                )
                    Select x.Documentos.Trabajos).
                Union(From x In bd.Trabajos Where
                     x.idColegiadoCreador = idColegiado AndAlso
                     x.idTipoActuacion = iTipoTrabajo AndAlso
                     x.OcultarEnTrabajosRecientes = False AndAlso
                     x.NumeroExpediente Is Nothing).OrderByDescending(Function(t) t.idTrabajo)
        Else
            ' Same two sources and ordering, without the hidden, state and date filters.
            result = (From x In bd.ArqInter
                Where x.idColegiado = idColegiado AndAlso
                    x.Documentos.Trabajos.NumeroExpediente Is Nothing AndAlso
                    x.Documentos.Trabajos.idTipoActuacion = iTipoTrabajo
                    Select x.Documentos.Trabajos).
                Union(From x In bd.Trabajos Where
                     x.idColegiadoCreador = idColegiado AndAlso
                     x.idTipoActuacion = iTipoTrabajo AndAlso
                     x.NumeroExpediente Is Nothing).
                OrderByDescending(Function(t) t.idTrabajo)

        End If

        ' Groups by work and entity, so each entity linked through Propiedades yields one
        ' RazonSocial per work. Rows come only from works tied to the colegiado through ArqInter,
        ' so a work reached only as its creator gets no names.
        Dim sSql = "SELECT trabs.idTrabajo as idTrabajo, max(Entidades.RazonSocial) as RazonSocial FROM Propiedades LEFT OUTER JOIN Documentos ON Documentos.idDocumento = Propiedades.idDocumento LEFT OUTER JOIN Entidades ON Entidades.idEntidad = Propiedades.idEntidad LEFT OUTER JOIN (SELECT Documentos_1.idTrabajo, ArqInter.idColegiado FROM ArqInter LEFT OUTER JOIN Documentos AS Documentos_1 ON Documentos_1.idDocumento = ArqInter.idDocumento) AS trabs ON trabs.idTrabajo = Documentos.idTrabajo where idcolegiado=" & idColegiado.ToString & " group by trabs.idTrabajo,Entidades.idEntidad;"
        ' The whole result is loaded into memory once and then filtered per work in the loop
        ' below.
        Dim osql = bd.ExecuteStoreQuery(Of PropReducida)(sSql).ToList


        ' Localizacion and Domicilio both take the work's Domicilio.
        Dim linea = (From t In result Select New Trabajos1Aqr With
                      {
                       .idTrabajo = t.idTrabajo,
                       .NTL = t.NTL,
                       .NumeroExpediente = t.NumeroExpediente,
                       .DescripcionTrabajo = t.DescripcionTrabajo,
                       .Localizacion = t.Domicilio,
                       .ClaseTrabajo = t.ClaseTrabajo,
                       .GrupoTrabajo = t.GruposTrabajo.Descripcion,
                       .FechaCreacion = t.FechaCreacion,
                       .CodigoPostal = t.CodigoPostal,
                       .Provincia = t.Municipios.Provincias.Nombre,
                       .Municipio = t.Municipios.Nombre,
                   .OcultarEnTrabajosRecientes = t.OcultarEnTrabajosRecientes,
                   .Domicilio = t.Domicilio
                  }).Distinct.ToList

        Dim idsTrabajos = (From x In linea Select x.idTrabajo).ToList
        For Each l In linea
            ' Matching names are joined with "; ". A work with no matching rows gets an empty
            ' string.
            l.Promotores = String.Join("; ", osql.Where(Function(x) x.idTrabajo = l.idTrabajo).Select(Function(x) x.RazonSocial))
        Next

        Return linea
    End Function
End Class

' Builds a list of works for display. Each work carries its municipality name, the colegiados
' linked to it through its documents, and the entities of its properties, with duplicates removed.
' The shared search method first sorts the search text into an exact code lookup or a general
' search. It then builds three parallel queries over documents, ArqInter rows and properties,
' materializes them, and joins them in memory by idTrabajo. If an exact lookup finds nothing, the
' method reruns as a general search, where the dates, the colegiado and a free-text filter over
' the computed Colegiados and Promotores strings apply. Any exception restarts the whole search,
' up to four attempts.
Imports System.Data.Entity.Core.Objects
Imports tsl5.Extensiones
Imports tsWPF
Imports System.Linq.Dynamic.Core
Imports Newtonsoft.Json
Imports System.Data.Common

Public Class TrabajosExtendidos


    Public Property idTrabajo As Integer
    Public Property idTipoActuacion As Integer?
    Public Property Municipio As String
    Public Property Domicilio As String
    Public Property NumeroExpediente As String
    Public Property NTL As String
    Public Property FechaCreacion As Date?
    Public Property DescripcionTrabajo As String
    Public Property ClaseTrabajo As String
    ''' <summary>
    ''' Filled from the deduplicated group join, so each colegiado appears once per work; Colegiados
    ''' builds its text from this list.
    ''' </summary>
    Public Property ArqInter As List(Of ArqInterExtendido)
    ''' <summary>
    ''' Filled the same way as ArqInter, one entry per entity and work; Promotores builds its text
    ''' from this list.
    ''' </summary>
    Public Property Propiedades As List(Of PropiedadesExtendido)


    ''' <summary>
    ''' The outer loop retries the full search after any exception. The inner loop runs at most
    ''' twice: once with the detected search type and, if that returns nothing, once more as a
    ''' general search.
    ''' </summary>
    Public Shared Function ObtieneTrabajosExtendidos(bd As BRISATRAEntities, FechaInicio As Date?, FechaFin As Date?, Incluirtodos As Boolean, idColegiado As Integer?, TextoBusqueda As String) As List(Of TrabajosExtendidos)

        Dim res As New List(Of TrabajosExtendidos)
        Dim intentos As Integer = 0
        Do
            Try

                ' All municipalities are loaded into memory because the final join with the work
                ' rows runs in memory after the queries are materialized.
                Dim CodMunicipios = (From x In bd.Municipios Select x.CodigoMunicipio, x.Nombre).ToList
                Dim resDocumento As IQueryable(Of Documentos) = Nothing
                Dim resArqInter As IQueryable(Of ArqInter) = Nothing
                Dim resPropiedad As IQueryable(Of Propiedades) = Nothing
                Dim tipoBusqueda As Integer = 0

                ' In VB a Nothing string compares equal to "", so a missing search text skips
                ' classification and leads to a general search.
                If TextoBusqueda <> "" Then
                    If TextoBusqueda.Split(" ").Length = 1 Then
                        ' Only a text without spaces is classified, and a later pattern match
                        ' overwrites an earlier one; for example "1234-567890" is looked up as an
                        ' NTL.
                        If TextoBusqueda Like "####-######" Then
                            tipoBusqueda = 1 'Exp Comp
                        End If
                        If TextoBusqueda Like "##/?#####" OrElse TextoBusqueda Like "R##/?#####" OrElse TextoBusqueda Like "A########" Then
                            tipoBusqueda = 3 'Exp UVC
                        End If
                        ' AndAlso binds tighter than OrElse, so each prefix has its own length
                        ' limit: "23/45" passes (length 5 < 10) and is padded in case 5.
                        If tipoBusqueda = 0 AndAlso (TextoBusqueda Like "##/*" AndAlso TextoBusqueda.Length < 10 OrElse (TextoBusqueda Like "R##/*" AndAlso TextoBusqueda.Length < 11)) Then 'Exp Visado
                            tipoBusqueda = 5
                        End If
                        If tipoBusqueda = 0 Then
                            ' Up to six characters that start with a digit or I, with a digit
                            ' second when present, are taken as a bare work number; the OrElse
                            ' keeps Substring(1, 1) from running on a one-character text.
                            If TextoBusqueda.Length < 7 AndAlso "01234567890I".Contains(TextoBusqueda.Substring(0, 1)) AndAlso (TextoBusqueda.Length = 1 OrElse "01234567890".Contains(TextoBusqueda.Substring(1, 1))) Then 'Parte del número de trabajo
                                tipoBusqueda = 6 'Parte del número de trabajo
                            End If
                        End If
                    End If
                End If

                Dim paramsFiltro(0) As Object
                Do
                    Select Case tipoBusqueda
                        Case 0
                            ' Each date bound is optional and is compared with the document's
                            ' entry date; only documents with an expediente number are considered.
                            If FechaInicio IsNot Nothing OrElse FechaFin IsNot Nothing Then
                                resDocumento = (From x In bd.Documentos Where x.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                      (FechaInicio Is Nothing OrElse x.FechaEntrada >= FechaInicio.Value) AndAlso
                                                      (FechaFin Is Nothing OrElse x.FechaEntrada <= FechaFin.Value)).AsQueryable
                                resArqInter = (From x In bd.ArqInter Where x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                        (FechaInicio Is Nothing OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso
                                                        (FechaFin Is Nothing OrElse x.Documentos.FechaEntrada <= FechaFin.Value)).AsQueryable
                                resPropiedad = (From x In bd.Propiedades Where x.Documentos.NumeroExpedienteDocumento IsNot Nothing AndAlso
                                                        (FechaInicio Is Nothing OrElse x.Documentos.FechaEntrada >= FechaInicio.Value) AndAlso
                                                        (FechaFin Is Nothing OrElse x.Documentos.FechaEntrada <= FechaFin.Value)).AsQueryable
                            Else
                                resDocumento = (From x In bd.Documentos Where x.NumeroExpedienteDocumento IsNot Nothing).AsQueryable
                                resArqInter = (From x In bd.ArqInter Where x.Documentos.NumeroExpedienteDocumento IsNot Nothing).AsQueryable
                                resPropiedad = (From x In bd.Propiedades Where x.Documentos.NumeroExpedienteDocumento IsNot Nothing).AsQueryable
                            End If
                            ' Filtering only the ArqInter query still restricts the works, because
                            ' the join below drops works left without any ArqInter row.
                            If idColegiado IsNot Nothing Then
                                resArqInter = (From x In resArqInter Where x.idColegiado = idColegiado.Value).AsQueryable
                            End If

                        Case 1 'Exp Comp
                            resDocumento = (From x In bd.Documentos Where x.Trabajos.NTL = TextoBusqueda).AsQueryable
                            resArqInter = (From x In bd.ArqInter Where x.Documentos.Trabajos.NTL = TextoBusqueda).AsQueryable
                            resPropiedad = (From x In bd.Propiedades Where x.Documentos.Trabajos.NTL = TextoBusqueda).AsQueryable
                        Case 3 'Exp UVC
                            resDocumento = (From x In bd.Documentos Where x.Trabajos.NumeroExpediente = TextoBusqueda).AsQueryable
                            resArqInter = (From x In bd.ArqInter Where x.Documentos.Trabajos.NumeroExpediente = TextoBusqueda).AsQueryable
                            resPropiedad = (From x In bd.Propiedades Where x.Documentos.Trabajos.NumeroExpediente = TextoBusqueda).AsQueryable
                        Case 5 'Exp Visado
                            ' The number after the slash is padded to six digits, so "23/45"
                            ' becomes "23/000045"; anything after a second slash is ignored.
                            Dim codigoExp As String = TextoBusqueda.Split("/")(0) & "/" & TextoBusqueda.Split("/")(1).PadLeft(6, "0")
                            resDocumento = (From x In bd.Documentos Where x.Trabajos.NumeroExpediente = codigoExp).AsQueryable
                            resArqInter = (From x In bd.ArqInter Where x.Documentos.Trabajos.NumeroExpediente = codigoExp).AsQueryable
                            resPropiedad = (From x In bd.Propiedades Where x.Documentos.Trabajos.NumeroExpediente = codigoExp).AsQueryable
                        Case 6 'Parte del número de trabajo
                            ' The last two digits of the current year are prefixed, so "123"
                            ' becomes "YY/000123".
                            Dim codigoExp As String = Today.Year.ToString.Substring(2) & "/" & TextoBusqueda.PadLeft(6, "0")
                            resDocumento = (From x In bd.Documentos Where x.Trabajos.NumeroExpediente = codigoExp).AsQueryable
                            resArqInter = (From x In bd.ArqInter Where x.Documentos.Trabajos.NumeroExpediente = codigoExp).AsQueryable
                            resPropiedad = (From x In bd.Propiedades Where x.Documentos.Trabajos.NumeroExpediente = codigoExp).AsQueryable
                    End Select

                    ' ToList materializes each query, so the grouping and joining below run in
                    ' memory; there is one row per document, so a work with several documents
                    ' repeats.
                    Dim dat1 = (From x In resDocumento Select x.Trabajos.ClaseTrabajo, x.Trabajos.Domicilio, x.Trabajos.CodigoMunicipio, x.Trabajos.NumeroExpediente, x.Trabajos.NTL, x.Trabajos.FechaCreacion,
                                    x.Trabajos.idTipoActuacion, x.Trabajos.DescripcionFases, x.idTrabajo, x.Trabajos.DescripcionTrabajo).ToList

                    ' Keeps the first row per work; every row for the same idTrabajo reads its
                    ' fields from the same work, so the choice of row doesn't change them.
                    Dim dat1a = dat1.GroupBy(Function(x) x.idTrabajo).Select(Function(x) x.FirstOrDefault).ToList

                    Dim dat2 = (From x In resArqInter Select New ArqInterExtendido With {.idTrabajo = x.Documentos.idTrabajo, .idColegiado = x.idColegiado,
                                          .Nombre = x.Colegiados.Nombre, .Apellidos = x.Colegiados.Apellidos, .NumeroColegiado = x.Colegiados.NumeroColegiado}).ToList

                    ' Anonymous types with Key fields compare by value, so this keeps one row per
                    ' colegiado and work even when several documents link them.
                    Dim dat2a = dat2.GroupBy(Function(x) New With {Key x.idTrabajo, Key x.idColegiado}).Select(Function(x) x.FirstOrDefault).ToList

                    Dim dat3 = (From x In resPropiedad Select New PropiedadesExtendido With {.idTrabajo = x.Documentos.idTrabajo, .idPropiedad = CInt(x.idEntidad),
                                          .RazonSocial = x.Entidades.RazonSocial, .CIF = x.Entidades.CIF}).ToList

                    Dim dat3a = dat3.GroupBy(Function(x) New With {Key x.idTrabajo, Key x.idPropiedad}).Select(Function(x) x.FirstOrDefault).ToList

                    ' The inner Join drops works whose CodigoMunicipio matches no municipality,
                    ' and Where Arquitectos.Any drops works with no colegiado.
                    Dim cons = (From t In dat1a
                               Group Join arq In dat2a On t.idTrabajo Equals arq.idTrabajo Into Arquitectos = Group
                               Group Join prop In dat3a On t.idTrabajo Equals prop.idTrabajo Into Propiedades = Group
                               Join m In CodMunicipios On t.CodigoMunicipio Equals m.CodigoMunicipio
                               Where Arquitectos.Any).ToList

                    res = (From x In cons Select New TrabajosExtendidos With {.idTrabajo = x.t.idTrabajo, .idTipoActuacion = x.t.idTipoActuacion, .FechaCreacion = x.t.FechaCreacion,
                        .NTL = x.t.NTL, .NumeroExpediente = x.t.NumeroExpediente, .DescripcionTrabajo = x.t.DescripcionTrabajo.NothingAVacio,
                        .ClaseTrabajo = x.t.ClaseTrabajo.NothingAVacio, .Domicilio = x.t.Domicilio.NothingAVacio, .CodigoMunicipio = x.t.CodigoMunicipio, .Municipio = x.m.Nombre,
                        .ArqInter = x.Arquitectos.ToList, .Propiedades = x.Propiedades.ToList}).ToList


                    ' The free-text filter runs only in a general search and only on the objects
                    ' already built in memory, so it can test the computed Colegiados and
                    ' Promotores strings as well as the plain fields.
                    If TextoBusqueda <> "" AndAlso tipoBusqueda = 0 Then
                        'Búsqueda personalizada
                        Dim CamposBuscados() As String = {"Domicilio", "ClaseTrabajo", "DescripcionTrabajo", "Colegiados", "Promotores"}
                        Dim strBusqueda As String = tsWPF.Utilidades.Varias.GeneraExpresionBusqueda(TextoBusqueda, Nothing, CamposBuscados, Nothing, Nothing, "and")
                        res = res.AsQueryable.Where(strBusqueda, paramsFiltro).ToList

                    End If
                    ' An exact lookup with results returns at once. One with no results resets to
                    ' a general search, and the loop runs again with the same text, now used as a
                    ' free-text filter.
                    If res.Count > 0 Or tipoBusqueda = 0 Then Return res
                    tipoBusqueda = 0
                Loop
            Catch ex As Exception
                ' Each failure restarts the whole search from the municipality list onward; the
                ' fourth failure is rethrown wrapped with the same message.
                intentos += 1
                If intentos > 3 Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try
        Loop


    End Function

    Public ReadOnly Property Colegiados() As String
        Get
            If ArqInter.Count = 0 Then Return ""
            ' Each entry reads like "A, B (Nº 12)" for Apellidos A, Nombre B and number 12, and
            ' entries are joined with ";".
            Return String.Join(";", (From x In ArqInter Select x.Apellidos & ", " & x.Nombre & " (Nº " & x.NumeroColegiado & ")").ToList)
        End Get
    End Property

    Public ReadOnly Property Promotores() As String
        Get
            If Propiedades.Count = 0 Then Return ""
            ' Joins each entity's RazonSocialCIF text with ";", the same separator Colegiados
            ' uses.
            Return String.Join(";", (From x In Propiedades Select x.RazonSocialCIF).ToList)
        End Get
    End Property

    Public ReadOnly Property TipoActuacion() As String
        Get
            If idTipoActuacion IsNot Nothing Then
                ' Casting to the enum gives the member name; a value not defined in the enum
                ' prints as its digits.
                Return CType(idTipoActuacion, Trabajos.TipoActuacionEnum).ToString
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Set during the search and used as the key for the municipality join; Municipio holds the
    ''' resolved name.
    ''' </summary>
    Public Property CodigoMunicipio As String

End Class

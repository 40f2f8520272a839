' Holds plain data shapes for register entries, their attachments and trámite visibility keys, and
' a query for trámites that still have unseen items. ObtieneListaTramites reads recipients of
' incoming registers and of internal communications from the given BRISATRAEntities context. It
' merges their keys and keeps only keys whose trámite is not in the BORRADOR state. RegistroES
' records when its viewed flag is assigned, so callers can detect changes and later reset them in
' bulk.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports tsl5

Partial Public Class tramites
    Inherits EntityObject

#Region "Funciones"

    ''' <summary>
    ''' One register entry as shown to a user. The Visualizado setter and
    ''' ReestableceEstadoVisualizado work together to track which entries had their viewed state
    ''' assigned since the last reset.
    ''' </summary>
    Public Class RegistroES
        Public Property idRegistro As Int32
        Public Property NumeroRegistro As String
        Public Property idTipo As TipoRegistroESEnum
        Public ReadOnly Property Tipo As String
            Get
                ' Built from the enum name, so COMUNICACIÓN_INTERNA becomes "COMUNICACIÓN
                ' INTERNA"; renaming an enum member changes this displayed text.
                Return idTipo.ToString.Replace("_", " ")
            End Get
        End Property
        Public Property Contenido As String
        Public Property FechaCreacion As Date
        Public Property FechaRegistro As Date?
        Private _Visualizado As Boolean
        ''' <summary>
        ''' Every assignment sets VisualizadoCambiado to True, even one that stores the same value.
        ''' </summary>
        Public Property Visualizado As Boolean
            Set(value As Boolean)
                _Visualizado = value
                VisualizadoCambiado = True
            End Set
            Get
                Return _Visualizado
            End Get
        End Property
        Public Property VistoPor As String
        Public Property PerteneceAlUsuario As Boolean
        Public Property VisualizadoCambiado As Boolean

        ''' <summary>
        ''' Clears only the change flags and leaves Visualizado as it is; a Nothing list throws,
        ''' because For Each cannot iterate it.
        ''' </summary>
        Public Shared Sub ReestableceEstadoVisualizado(ByVal lr As List(Of RegistroES))
            For Each r As RegistroES In lr
                r.VisualizadoCambiado = False
            Next
        End Sub

        Public Property ArchivosAdjuntos As List(Of ArchivoAdjuntoES)
        Public Property Departamentos As String
        Public Property CIF As String
        Public Property CIFRepresentante As String
        Public Enum TipoRegistroESEnum
            ENTRADA = 0
            SALIDA = 1
            SALIDAD_RELACIONADO = 2
            COMUNICACIÓN_INTERNA = 3
        End Enum
    End Class
    ''' <summary>
    ''' Clase ArchivoAdjuntoES, utilizada para listar los archivos de las comunicaciones externas e internas
    ''' </summary>
    Public Class ArchivoAdjuntoES
        Public Property id As Integer
        Public Property TipoES As String
        Public Property TipoArchivo As String
        Public Property Fecha As Date
        Public Property Descripcion As String
        Public Property NombreArchivo As String
        Public Property Version As Integer
        Public Property idRegistro As Integer
        Public Property NumeroRegistro As String
    End Class
    ''' <summary>
    ''' Clase DatosIdentificativosTramites, utilizada para listar los tramites visibles por el usuario
    ''' </summary>
    Public Class DatosIdentificativosTramites
        ''' <summary>
        ''' No Equals or GetHashCode is defined here, so instances holding equal values still count
        ''' as different to Union.
        ''' </summary>
        Public Property idTramite As Int32
        Public Property idPersona As Int32?
        Public Property idDepartamento As Int32?
    End Class
    ''' <summary>
    ''' Función obtieneListaTramites, obtiene el listado de tramites visibles por el usuario
    ''' </summary>
    Public Shared Function ObtieneListaTramites(ByVal bd As BRISATRAEntities) As List(Of DatosIdentificativosTramites)
        Dim idPersona As Integer = 0
        Try

            ' Both recipient queries run in the database and are materialised with ToList, so the
            ' merge below runs in memory. Only recipients whose FechaVistoDepartamento is empty
            ' are taken.
            With bd
                '-----------------------------------------------------------------------
                'Obtener todos los trámites que pueda obtener el departamento
                '-----------------------------------------------------------------------
                Dim lEstados As List(Of Integer) = DescripcionValor.EnumADescripcionValor(GetType(EstadoTramiteEnum)).Where(Function(x) x.Valor <> EstadoTramiteEnum.BORRADOR).Select(Function(x) x.Valor).ToList()
                '-------------------------------
                'Claves de trámites con al menos un registro visible por el Usuario a nivel de Departamento
                Dim dclavesTramites_Departamento = (From x In bd.DestinatariosRegEnt
                                     Where x.RegistroEntrada.idTramite.HasValue _
                                     AndAlso x.FechaVistoDepartamento.HasValue = False
                                     Select New DatosIdentificativosTramites With {.idTramite = x.RegistroEntrada.idTramite.Value, .idDepartamento = x.idDepartamento, .idPersona = x.idPersona}).ToList()
                Dim dclavesTramites_Funcionario = (From x In bd.destinatarioscomunicacioninterna
                                     Where x.comunicacionesinternas.idTramite.HasValue _
                                     AndAlso x.FechaVistoDepartamento.HasValue = False
                                     Select New DatosIdentificativosTramites With {.idTramite = x.comunicacionesinternas.idTramite.Value, .idDepartamento = x.idDepartamento, .idPersona = x.idPersona}).ToList()
                ' Union alone keeps both copies because the objects differ by reference; grouping
                ' on the Key fields collapses them. For example, trámite 7 for department 3 with
                ' no person, found in both sources, yields one entry.
                Dim clavesTramites = dclavesTramites_Departamento.Union(dclavesTramites_Funcionario).GroupBy(Function(x) New With {Key x.idTramite, Key x.idDepartamento, Key x.idPersona}).Select(Function(g) g.First()).ToList()
                Dim lIdTramites_departamento = (From x In clavesTramites Select x.idTramite).ToList()

                ' Obtiene los identificadores de los trámites que tiene el departamento y su estado
                Dim lTramites As List(Of Integer) = (From x In bd.tramites Where lIdTramites_departamento.Contains(x.idTramite) AndAlso lEstados.Contains(x.Estado) Select x.idTramite).ToList
                ' lEstados holds every EstadoTramiteEnum value except BORRADOR, so keys of draft
                ' trámites are dropped here, while a trámite with several keys keeps all of them.
                Return clavesTramites.Where(Function(x) lTramites.Contains(x.idTramite)).ToList()
                '-------------------------------
            End With
        Catch ex As Exception
            ' Any failure surfaces as a plain Exception with the same message, and the original is
            ' kept as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

#End Region

End Class

' Builds and caches page-access permission entries from the PublicacionesWeb rows of a BRISATRA
' entity context. PermisosPublicacionesWeb identifies each entry by the lower-cased page name cut
' from the row's URL. PermisosPorId identifies each entry by the row id as text. In both, the
' first element of Permisos becomes a Byte whose bits are read by the Permiso_ boolean properties.
' ListadoPermisos returns the shared cached list, querying the database on first use or when
' FuerzaAct is True, and each class locks on its own object around the query.
Imports Microsoft.VisualBasic
Imports tsl5.Extensiones

Public Class PermisosPublicacionesWeb

    ''' <summary>
    ''' Shared cache, Nothing until the first ListadoPermisos call and replaced whole on each
    ''' reload.
    ''' </summary>
    Private Shared _ListadoPermisos As List(Of PermisosPublicacionesWeb)
    ''' <summary>
    ''' Passing True queries again; otherwise every later call returns the same list instance.
    ''' </summary>
    Public Shared Function ListadoPermisos(Optional FuerzaAct As Boolean = False) As List(Of PermisosPublicacionesWeb)
        If FuerzaAct OrElse _ListadoPermisos Is Nothing Then
            _ListadoPermisos = CompruebaListadoPermisos()
        End If
        Return _ListadoPermisos
    End Function
    ''' <summary>
    ''' Serializes this class's queries only; PermisosPorId has a separate lock.
    ''' </summary>
    Shared osync As New Object
    Public Shared Function CompruebaListadoPermisos() As List(Of PermisosPublicacionesWeb)
        Try
            SyncLock osync
                Using _contexto As BRISATRAEntities = Utilidades.NuevoContextoBRISATRA(False, Nothing, Nothing)
                ' Rows with no URL, an empty URL or no Permisos are left out, so such pages never
                ' get an entry here.
                Dim _resultado = From x In _contexto.PublicacionesWeb Where x.URL IsNot Nothing AndAlso x.URL <> "" AndAlso x.Permisos IsNot Nothing Select x.URL, x.Permisos, x.RequiereAltaSiColegiado
                Dim _listado As New List(Of PermisosPublicacionesWeb)
                For Each _q In _resultado
                    ' Pagina keeps the text after the last slash and before the first question
                    ' mark, lower-cased: "docs/Alta.aspx?id=3" gives "alta.aspx". Rows sharing a
                    ' page name each add their own entry.
                    _listado.Add(New PermisosPublicacionesWeb With {
                                 .Permiso = _q.Permisos(0),
                                 .Pagina = _q.URL.NothingAVacio().Split("/"c).Last().Split("?"c).First().ToLower,
                                 .RequiereAltaColegiado = _q.RequiereAltaSiColegiado
                                 }
                                 )
                Next
                Return _listado
                End Using
            End SyncLock
        Catch ex As Exception
            ' Any failure, including an empty Permisos at index 0, is rethrown with the same
            ' message and the original as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    Public Property Pagina As String
    Public Property Permiso As Byte
    Public Property RequiereAltaColegiado As Boolean

#Region "FLAGS PERMISOS"

    'COLEGIADO RESIDENTE
    Public ReadOnly Property Permiso_ColegiadoResidente() As Boolean
        Get
            Try
                ' Bit 1; with Permiso = 5 (1 + 4) this and Permiso_ColegiadoHabilitado are True,
                ' the other three False.
                Return (Permiso And 1) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    'COLEGIADO NO RESIDENTE
    Public ReadOnly Property Permiso_ColegiadoNoResidente() As Boolean
        Get
            Try
                Return (Permiso And 2) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    'COLEGIADO HABILITADO
    Public ReadOnly Property Permiso_ColegiadoHabilitado() As Boolean
        Get
            Try
                Return (Permiso And 4) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    'PERSONAL SOLDEREL
    Public ReadOnly Property Permiso_PersonalSolderel() As Boolean
        Get
            Try
                Return (Permiso And 8) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    'Externos
    Public ReadOnly Property Permiso_Externos() As Boolean
        Get
            Try
                ' Bit 16; the five flags read bits 1, 2, 4, 8 and 16, so bits 32 and above are
                ' read by none of them.
                Return (Permiso And 16) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Same flags as PermisosPublicacionesWeb, but identified by publication id and also covering rows
''' without a URL.
''' </summary>
Public Class PermisosPorId
    Public Property id As String
    Public Property Permiso As Byte
    Public Property RequiereAltaColegiado As Boolean
    Private Shared _ListadoPermisos As List(Of PermisosPorId)
    Public Shared Function ListadoPermisos(Optional FuerzaAct As Boolean = False) As List(Of PermisosPorId)
        If FuerzaAct OrElse _ListadoPermisos Is Nothing Then
            _ListadoPermisos = CompruebaListadoPermisosPorId()
        End If
        Return _ListadoPermisos
    End Function
    Shared osync As New Object
    Public Shared Function CompruebaListadoPermisosPorId() As List(Of PermisosPorId)
        Try
            SyncLock osync
                Using _contexto As BRISATRAEntities = Utilidades.NuevoContextoBRISATRA(False, Nothing, Nothing)
                ' ToList runs the query first, so the CStr conversion and the indexing below
                ' happen in memory on the loaded rows.
                Dim _resultado = (From x In _contexto.PublicacionesWeb Where x.Permisos IsNot Nothing Select id = x.idPublicacionWeb, Permiso = x.Permisos, RequiereAltaColegiado = x.RequiereAltaSiColegiado).ToList
                ' id becomes the publication id as text, for example 42 becomes "42".
                Return (From x In _resultado Select New PermisosPorId With {.id = CStr(x.id), .Permiso = x.Permiso(0), .RequiereAltaColegiado = x.RequiereAltaColegiado}).ToList
                End Using
            End SyncLock
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

#Region "FLAGS PERMISOS"

    'COLEGIADO RESIDENTE
    Public ReadOnly Property Permiso_ColegiadoResidente() As Boolean
        Get
            Try
                Return (Permiso And 1) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    'COLEGIADO NO RESIDENTE
    Public ReadOnly Property Permiso_ColegiadoNoResidente() As Boolean
        Get
            Try
                Return (Permiso And 2) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    'COLEGIADO HABILITADO
    Public ReadOnly Property Permiso_ColegiadoHabilitado() As Boolean
        Get
            Try
                Return (Permiso And 4) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    'PERSONAL SOLDEREL
    Public ReadOnly Property Permiso_PersonalSolderel() As Boolean
        Get
            Try
                Return (Permiso And 8) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    'Externos
    Public ReadOnly Property Permiso_Externos() As Boolean
        Get
            Try
                Return (Permiso And 16) <> 0
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
#End Region

End Class

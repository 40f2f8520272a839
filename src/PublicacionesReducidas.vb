Imports System.Data.Entity
Imports System.Linq.Dynamic.Core

Public Class PublicacionesReducidas
    Public Property idPublicacion As Integer
    Public Property Codigo As String
    Public Property Titulo As String
    Public Property Fecha As Date
    Public Property FechaInicio As Date
    Public Property FechaFin As Date?
    Public Property Area As String
    Public Property Ruta As String
    Public Property FechaCreacion As Date
    Public Property DescripcionDetallada As String
    Public Property Tipo As Integer


    Public Property ContieneHijos As Boolean
    Public Property EsPrivada As Boolean
    Public Property Orden As Integer
    Public Property EnlaceWeb As String

    ''' <summary>
    ''' Copies scalar fields from p, then derives Area, Ruta and DescripcionDetallada from the
    ''' ancestors reached through publicaciones2.
    ''' </summary>
    Public Sub New(p As publicaciones)
        'Se crea a partir de un objeto Publicaciones

        Me.idPublicacion = p.idPublicacion
        Me.Codigo = p.Codigo
        Me.Titulo = p.Titulo
        Me.Fecha = p.Fecha
        Me.FechaInicio = p.FechaInicio
        Me.FechaFin = p.FechaFin
        Me.FechaCreacion = p.FechaCreacion
        Me.Tipo = p.Tipo

        ' Both start empty so that the first ancestor becomes Ruta alone, and items without a
        ' parent keep empty strings.
        Me.Area = ""
        Me.Ruta = ""

        ' Walks up the parent chain, prepending each ancestor; with parent B under root A, Ruta
        ' goes from "B" to "A / B" and Area ends as "A", the top-most title.
        Dim G = p.publicaciones2
        While G IsNot Nothing
            Me.Area = G.Titulo
            G = G.publicaciones2
            If Me.Ruta = "" Then
                Me.Ruta = Me.Area
            Else
                Me.Ruta = Me.Area & " / " & Me.Ruta
            End If
        End While

        ' With no parent id, DescripcionDetallada is the title alone; otherwise it reads like "A /
        ' B / Title".
        If Not p.idPublicacionPadre.HasValue Then
            'Es un área
            Me.DescripcionDetallada = Me.Titulo
        Else
            'Es una subárea o publicación
            Me.DescripcionDetallada = Me.Ruta & " / " & Me.Titulo
        End If

        Me.ContieneHijos = p.ContieneHijos
        Me.EsPrivada = p.EsPrivada
        Me.Orden = p.Orden

    End Sub

    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Returns the enum member name; a Tipo with no matching member comes back as its
            ' number in text.
            Dim TipoPublicacion = CType(Me.Tipo, Estados.TipoPublicacionesEnum)

            Return TipoPublicacion.ToString
        End Get
    End Property


End Class

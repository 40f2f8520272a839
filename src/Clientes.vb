''' <summary>
''' Merges collegiate members, companies and other entities from the database context into one list
''' of client records, each tagged with a Tipo naming its source table. ObtieneClientes loads each
''' group with a projection query, combines the three lists and sorts them by name.
''' </summary>
Public Class Clientes
    Public Enum TipoClienteENUM
        COLEGIADO = 0
        SOCIEDAD = 1
        OTROS = 2
    End Enum

    ''' <summary>
    ''' Tipo tells which table id comes from, since ids from different tables can repeat.
    ''' </summary>
    Public Property Tipo As TipoClienteENUM
    Public Property id As Integer
    Public Property RazonSocial As String
    Public Property CIF As String

    Public ReadOnly Property DescripcionTipo As String
        Get
            ' Yields the enum member name, so a Tipo of 1 gives "SOCIEDAD".
            Return Tipo.ToString
        End Get
    End Property


    Public Shared Function ObtieneClientes(bd As BRISATRAEntities) As List(Of Clientes)
        ' The name is surname, comma, given name, so Apellidos "Ruiz" and Nombre "Ana" give "Ruiz,
        ' Ana".
        Dim listColegiados As List(Of Clientes) = bd.Colegiados.Select(Function(x) New Clientes() With {.id = x.idColegiado, .Tipo = TipoClienteENUM.COLEGIADO, .CIF = x.NIF, .RazonSocial = x.Apellidos + ", " + x.Nombre}).ToList()
        Dim listSociedades As List(Of Clientes) = bd.Sociedades.Select(Function(x) New Clientes() With {.id = x.idSociedad, .Tipo = TipoClienteENUM.SOCIEDAD, .CIF = x.NIF, .RazonSocial = x.RazonSocial}).ToList()
        ' Entities with no CIF, or with a null or empty RazonSocial, are dropped; the other two
        ' sources are taken unfiltered.
        Dim listEntidad As List(Of Clientes) = bd.Entidades.Where(Function(x) x.CIF IsNot Nothing AndAlso x.RazonSocial IsNot Nothing AndAlso x.RazonSocial <> "").Select(Function(x) New Clientes() With {.id = x.idEntidad, .Tipo = TipoClienteENUM.OTROS, .CIF = x.CIF, .RazonSocial = x.RazonSocial}).ToList()

        Dim lista As IEnumerable(Of Clientes) = listColegiados.Union(listSociedades).Union(listEntidad)

        ' All three types are interleaved alphabetically by name.
        Return lista.OrderBy(Function(x) x.RazonSocial).ToList()
    End Function

End Class

' Stand-in for tsl5, the maker's general library, which no registry serves. Written from the
' calls that norviVan's files make to it: only those members, doing the real work.
' The database side stands in for SQL Server: the entity connection string reaches a SQLite file
' through System.Data.SQLite.EF6, and the SQL Server built-ins that the given store SQL calls are
' registered as SQLite functions.

Namespace tsl5

    ''' <summary>A description and a numeric value, for lists shown to users.</summary>
    Public Class DescripcionValor
        Public Property Descripcion As String
        Public Property Valor As Integer

        ''' <summary>
        ''' One item per member of the enum Tipo, in declaration order: its Description attribute
        ''' or else its name with underscores as spaces, and its value. Members whose value is in
        ''' Excluidos (one value or a list of values) are left out.
        ''' </summary>
        Public Shared Function EnumADescripcionValor(Tipo As Type, Optional Excluidos As Object = Nothing) As List(Of DescripcionValor)
            Dim excluir As New List(Of Integer)
            If TypeOf Excluidos Is IEnumerable AndAlso Not TypeOf Excluidos Is String Then
                For Each v In CType(Excluidos, IEnumerable)
                    excluir.Add(Convert.ToInt32(v))
                Next
            ElseIf Excluidos IsNot Nothing Then
                excluir.Add(Convert.ToInt32(Excluidos))
            End If
            Dim lista As New List(Of DescripcionValor)
            For Each campo In Tipo.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                Dim valor As Integer = Convert.ToInt32(campo.GetValue(Nothing))
                If excluir.Contains(valor) Then Continue For
                Dim atributo = CType(Attribute.GetCustomAttribute(campo, GetType(DescriptionAttribute)), DescriptionAttribute)
                lista.Add(New DescripcionValor With {
                    .Descripcion = If(atributo IsNot Nothing, atributo.Description, campo.Name.Replace("_", " ")),
                    .Valor = valor})
            Next
            Return lista
        End Function
    End Class

    ''' <summary>A record lock as a desktop control holds it.</summary>
    Public Class tsBloqueo
        Public Enum TipoBloqueoEnum
            Real
        End Enum

        Public Property Bloqueo As Object
        Public Property idSesion As Integer
        Public Property Usuario As String
        Public Property ip As String
        Public Property ExistenOtrosBloqueos As Boolean
        Public Property Version As Integer
        Public Property Tipobloqueo As TipoBloqueoEnum
    End Class

    Namespace Enumeraciones
        Public Enum TipoBD
            SQLServer
        End Enum
    End Namespace

    Namespace Datos
        ''' <summary>Where a database is and how to log in to it.</summary>
        Public Class BBDD
            Public Property Servidor As String
            Public Property DataBase As String
            Public Property Usuario As String
            Public Property Password As String
            Public Property Puerto As Integer
            Public Property Tipo As Enumeraciones.TipoBD
            Public Property SegundosTimeout As Integer
        End Class

        ''' <summary>Data of the client's session.</summary>
        Public Class DatosSesionCliente
            Public Property idUsuario As Integer
        End Class
    End Namespace

    ''' <summary>Serialization (XML, as the logs hold it) and folders.</summary>
    Public Module Utilidades

        Public Function Serializar(Objeto As Object) As String
            Dim serializador As New XmlSerializer(Objeto.GetType)
            Using escritor As New StringWriter
                serializador.Serialize(escritor, Objeto)
                Return escritor.ToString
            End Using
        End Function

        Public Function deserializar(Texto As String, Tipo As Type) As Object
            Dim serializador As New XmlSerializer(Tipo)
            Using lector As New StringReader(Texto)
                Return serializador.Deserialize(lector)
            End Using
        End Function

        ''' <summary>Creates the folder and every missing folder above it.</summary>
        Public Sub CreaEstructuraDirectorio(Ruta As String)
            Directory.CreateDirectory(Ruta)
        End Sub

    End Module

    ''' <summary>Hashes, as upper-case hexadecimal text.</summary>
    Public NotInheritable Class crypt

        Private Shared Function Hex(Bytes As Byte()) As String
            Return BitConverter.ToString(Bytes).Replace("-", "")
        End Function

        ''' <summary>SHA-1 of the UTF-8 bytes of Texto.</summary>
        Public Shared Function SHA1(Texto As String) As String
            Using h = Global.System.Security.Cryptography.SHA1.Create
                Return Hex(h.ComputeHash(Encoding.UTF8.GetBytes(Texto)))
            End Using
        End Function

        ''' <summary>SHA-1 of the ASCII bytes of Texto.</summary>
        Public Shared Function SHA1ASCII(Texto As String) As String
            Using h = Global.System.Security.Cryptography.SHA1.Create
                Return Hex(h.ComputeHash(Encoding.ASCII.GetBytes(Texto)))
            End Using
        End Function

        ''' <summary>SHA-256 of the UTF-8 bytes of Texto.</summary>
        Public Shared Function SHA256(Texto As String) As String
            Using h = Global.System.Security.Cryptography.SHA256.Create
                Return Hex(h.ComputeHash(Encoding.UTF8.GetBytes(Texto)))
            End Using
        End Function

    End Class

    Public NotInheritable Class http

        ''' <summary>
        ''' Fetches URL and returns the body of the answer as text: a GET when PorGet is True,
        ''' else a POST of Datos (form-encoded). Timeout in milliseconds.
        ''' </summary>
        Public Shared Function EjecutaURL(URL As String, Optional PorGet As Boolean = True, Optional Timeout As Integer = 100000, Optional Datos As String = Nothing) As String
            Dim peticion = CType(WebRequest.Create(URL), HttpWebRequest)
            peticion.Timeout = Timeout
            peticion.ReadWriteTimeout = Timeout
            If Not PorGet Then
                peticion.Method = "POST"
                peticion.ContentType = "application/x-www-form-urlencoded"
                Dim cuerpo = Encoding.UTF8.GetBytes(If(Datos, ""))
                peticion.ContentLength = cuerpo.Length
                Using s = peticion.GetRequestStream
                    s.Write(cuerpo, 0, cuerpo.Length)
                End Using
            End If
            Using respuesta = CType(peticion.GetResponse, HttpWebResponse)
                Dim codificacion As Encoding = Encoding.UTF8
                If Not String.IsNullOrEmpty(respuesta.CharacterSet) Then
                    Try
                        codificacion = Encoding.GetEncoding(respuesta.CharacterSet)
                    Catch ex As ArgumentException
                    End Try
                End If
                Using lector As New StreamReader(respuesta.GetResponseStream, codificacion)
                    Return lector.ReadToEnd
                End Using
            End Using
        End Function

    End Class

    ''' <summary>The database: here a SQLite file standing in for SQL Server.</summary>
    Public NotInheritable Class bbdd

        Private Shared ReadOnly Cerrojo As New Object
        Private Shared FuncionesRegistradas As Boolean

        ''' <summary>
        ''' Entity connection string for the model Modelo (metadata res://*/Modelo.csdl|ssdl|msl)
        ''' over the SQLite file Servidor/BaseDatos.db. A file database has no login, port or
        ''' password encoding: Usuario, Password, PasswordClara and Puerto do not apply to it.
        ''' Timeout (seconds) is the default command timeout.
        ''' </summary>
        Public Shared Function ObtieneEntityConnectionStringSQLServer(Servidor As String, BaseDatos As String, Usuario As String, Password As String, Modelo As String, Optional PasswordClara As Boolean = False, Optional Puerto As Integer = 0, Optional Timeout As Integer = 30) As String
            RegistraFunciones()
            Dim proveedor As New SQLiteConnectionStringBuilder With {
                .DataSource = Path.Combine(Servidor, BaseDatos & ".db"),
                .DefaultTimeout = Timeout,
                .ForeignKeys = True}
            Dim ecs As New EntityConnectionStringBuilder With {
                .Metadata = String.Format("res://*/{0}.csdl|res://*/{0}.ssdl|res://*/{0}.msl", Modelo),
                .Provider = "System.Data.SQLite.EF6",
                .ProviderConnectionString = proveedor.ConnectionString}
            Return ecs.ConnectionString
        End Function

        ''' <summary>The time of the database server.</summary>
        Public Shared Function AhoraSqlServer(Contexto As ObjectContext) As Date
            Return Contexto.ExecuteStoreQuery(Of Date)("SELECT SYSDATETIME()").First
        End Function

        ''' <summary>Registers, once, the SQL Server built-ins that the store SQL calls.</summary>
        Public Shared Sub RegistraFunciones()
            SyncLock Cerrojo
                If FuncionesRegistradas Then Return
                SQLiteFunction.RegisterFunction(GetType(FuncionGETDATE))
                SQLiteFunction.RegisterFunction(GetType(FuncionSYSDATETIME))
                SQLiteFunction.RegisterFunction(GetType(FuncionCONNECTIONPROPERTY))
                AddHandler SQLiteConnection.Changed, AddressOf ConexionCambiada
                FuncionesRegistradas = True
            End SyncLock
        End Sub

        ''' <summary>
        ''' The server's table-valued functions: each is the SELECT that gives its rows, whose parameters are the
        ''' function's arguments in the order they first appear (SQLite numbers them so).
        ''' </summary>
        Private Shared ReadOnly FuncionesTabla As New Dictionary(Of String, String) From {
            {"FacturasColegiadoEntreFechas", "SELECT f.idFactura, f.NumeroFactura, f.RazonSocial, f.NIF, c.idColegiado, f.BaseImponible1, f.BaseImponible2, f.BaseImponible3, " &
                "f.ImporteIVA1, f.ImporteIVA2, f.ImporteIVA3, f.TotalFactura, f.FechaFactura, f.FechaEmision FROM facturasemitidas f JOIN Colegiados c ON c.NIF = f.NIF " &
                "WHERE f.FechaEmision BETWEEN @fechaIni AND @fechaFin AND f.NIF = @NIF"},
            {"f_documentos_completos", "SELECT *, EstadoSOLDEREL AS EstadoCOAS, PendienteRevisionSOLDEREL AS PendienteRevisionCOAS, idTipoDocumentoSOLDEREL AS idTipoDocumentoCOAS " &
                "FROM v_documentos_completos WHERE @PendienteCOAS IS NULL OR PendienteRevisionSOLDEREL = @PendienteCOAS"}}

        Private Shared ReadOnly Modulos As New Dictionary(Of SQLiteConnection, List(Of SQLiteModule))

        ''' <summary>
        ''' When a connection opens, each table-valued function becomes a virtual table of its temp schema, which
        ''' FROM Name(arguments) reaches; a database without the tables gets none. When it closes, its modules are
        ''' disposed (left to the finalizer, they crash Mono).
        ''' </summary>
        Private Shared Sub ConexionCambiada(sender As Object, e As ConnectionEventArgs)
            Dim cn = TryCast(sender, SQLiteConnection)
            If cn Is Nothing Then Return
            If e.EventType = SQLiteConnectionEventType.Opened Then
                Dim l As New List(Of SQLiteModule)
                For Each f In FuncionesTabla
                    Dim m As New FuncionTabla(f.Key, f.Value, cn)
                    l.Add(m)
                    cn.CreateModule(m)
                    Try
                        Using cmd As New SQLiteCommand(String.Format("CREATE VIRTUAL TABLE temp.""{0}"" USING ""{0}""", f.Key), cn)
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As SQLiteException When ex.ResultCode = SQLiteErrorCode.Error
                    End Try
                Next
                SyncLock Modulos
                    Modulos(cn) = l
                End SyncLock
            ElseIf e.EventType = SQLiteConnectionEventType.Closed Then
                Dim l As List(Of SQLiteModule) = Nothing
                SyncLock Modulos
                    If Modulos.TryGetValue(cn, l) Then Modulos.Remove(cn)
                End SyncLock
                If l IsNot Nothing Then l.ForEach(Sub(m) m.Dispose())
            End If
        End Sub

        ''' <summary>
        ''' A table-valued function as a SQLite module: its columns are those of its SELECT, then one hidden column
        ''' per argument, named "@argument" as no result column can be; FROM Name(a, b) makes them equality
        ''' constraints, which BestIndex hands to Filter, which runs the SELECT with them.
        ''' </summary>
        Private Class FuncionTabla
            Inherits SQLiteModuleNoop

            Private ReadOnly Sql As String
            Private ReadOnly Argumentos As String()
            Private ReadOnly Conexion As SQLiteConnection  ' the callbacks' connection objects are bare handles that run no reader

            Public Sub New(Nombre As String, Sql As String, Conexion As SQLiteConnection)
                MyBase.New(Nombre)
                Me.Sql = Sql
                Me.Conexion = Conexion
                Argumentos = Regex.Matches(Sql, "@\w+").Cast(Of Match).Select(Function(m) m.Value).Distinct.ToArray
            End Sub

            Private Class Tabla
                Inherits SQLiteVirtualTable
                Public Columnas As Integer
                Public Sub New(Argumentos As String())
                    MyBase.New(Argumentos)
                End Sub
            End Class

            Private Class Cursor
                Inherits SQLiteVirtualTableCursor
                Public Filas As New List(Of Object())
                Public Fila As Integer
                Public Valores As Object()
                Public Sub New(Tabla As SQLiteVirtualTable)
                    MyBase.New(Tabla)
                End Sub
            End Class

            Private Function Consulta(Valores As Object()) As SQLiteCommand
                Dim cmd As New SQLiteCommand(Sql, Conexion)
                For i = 0 To Argumentos.Length - 1
                    cmd.Parameters.AddWithValue(Argumentos(i), Valores(i))
                Next
                Return cmd
            End Function

            Public Overrides Function Create(connection As SQLiteConnection, pClientData As IntPtr, arguments As String(), ByRef table As SQLiteVirtualTable, ByRef [error] As String) As SQLiteErrorCode
                Dim columnas As New List(Of String)
                Using cmd = Consulta(Argumentos.Select(Function(a) CObj(DBNull.Value)).ToArray), r = cmd.ExecuteReader(CommandBehavior.SchemaOnly)
                    For i = 0 To r.FieldCount - 1
                        columnas.Add(String.Format("""{0}"" {1}", r.GetName(i), r.GetDataTypeName(i)))
                    Next
                End Using
                table = New Tabla(arguments) With {.Columnas = columnas.Count}
                columnas.AddRange(Argumentos.Select(Function(a) String.Format("""{0}"" HIDDEN", a)))
                Return DeclareTable(connection, "CREATE TABLE x(" & String.Join(", ", columnas) & ")", [error])
            End Function

            Public Overrides Function Connect(connection As SQLiteConnection, pClientData As IntPtr, arguments As String(), ByRef table As SQLiteVirtualTable, ByRef [error] As String) As SQLiteErrorCode
                Return Create(connection, pClientData, arguments, table, [error])
            End Function

            ''' <summary>The first usable equality on each argument column goes to Filter; bit i of IndexNumber: argument i is given.</summary>
            Public Overrides Function BestIndex(table As SQLiteVirtualTable, index As SQLiteIndex) As SQLiteErrorCode
                Dim columnas = CType(table, Tabla).Columnas, n = 0
                For a = 0 To Argumentos.Length - 1
                    For i = 0 To index.Inputs.Constraints.Length - 1
                        Dim c = index.Inputs.Constraints(i)
                        If c.iColumn = columnas + a AndAlso c.usable <> 0 AndAlso c.op = SQLiteIndexConstraintOp.EqualTo Then
                            n += 1
                            index.Outputs.ConstraintUsages(i).argvIndex = n
                            index.Outputs.ConstraintUsages(i).omit = 1
                            index.Outputs.IndexNumber = index.Outputs.IndexNumber Or (1 << a)
                            Exit For
                        End If
                    Next
                Next
                index.Outputs.EstimatedCost = 1
                Return SQLiteErrorCode.Ok
            End Function

            Public Overrides Function Open(table As SQLiteVirtualTable, ByRef cursor As SQLiteVirtualTableCursor) As SQLiteErrorCode
                cursor = New Cursor(table)
                Return SQLiteErrorCode.Ok
            End Function

            Public Overrides Function Close(cursor As SQLiteVirtualTableCursor) As SQLiteErrorCode
                cursor.Dispose()
                Return SQLiteErrorCode.Ok
            End Function

            Public Overrides Function Filter(cursor As SQLiteVirtualTableCursor, indexNumber As Integer, indexString As String, values As SQLiteValue()) As SQLiteErrorCode
                Dim c = CType(cursor, Cursor), k = 0
                c.Valores = New Object(Argumentos.Length - 1) {}
                For a = 0 To Argumentos.Length - 1
                    c.Valores(a) = DBNull.Value
                    If (indexNumber And (1 << a)) <> 0 Then c.Valores(a) = values(k).GetObject : k += 1
                Next
                c.Filas.Clear()
                c.Fila = 0
                Using cmd = Consulta(c.Valores), r = cmd.ExecuteReader
                    While r.Read
                        Dim fila(r.FieldCount - 1) As Object
                        r.GetValues(fila)
                        c.Filas.Add(fila)
                    End While
                End Using
                Return SQLiteErrorCode.Ok
            End Function

            Public Overrides Function [Next](cursor As SQLiteVirtualTableCursor) As SQLiteErrorCode
                CType(cursor, Cursor).Fila += 1
                Return SQLiteErrorCode.Ok
            End Function

            Public Overrides Function Eof(cursor As SQLiteVirtualTableCursor) As Boolean
                Dim c = CType(cursor, Cursor)
                Return c.Fila >= c.Filas.Count
            End Function

            Public Overrides Function RowId(cursor As SQLiteVirtualTableCursor, ByRef rowId_ As Long) As SQLiteErrorCode
                rowId_ = CType(cursor, Cursor).Fila
                Return SQLiteErrorCode.Ok
            End Function

            ''' <summary>A value as SQLite stores it: dates as the provider's ISO 8601 text, Booleans as 0/1.</summary>
            Public Overrides Function Column(cursor As SQLiteVirtualTableCursor, context As SQLiteContext, index As Integer) As SQLiteErrorCode
                Dim c = CType(cursor, Cursor), columnas = CType(cursor.Table, Tabla).Columnas
                Dim v = If(index < columnas, c.Filas(c.Fila)(index), c.Valores(index - columnas))
                If v Is Nothing OrElse IsDBNull(v) Then
                    context.SetNull()
                ElseIf TypeOf v Is Date Then
                    context.SetString(CDate(v).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", Globalization.CultureInfo.InvariantCulture))
                ElseIf TypeOf v Is Byte() Then
                    context.SetBlob(CType(v, Byte()))
                ElseIf TypeOf v Is String Then
                    context.SetString(CStr(v))
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then
                    context.SetDouble(Convert.ToDouble(v))
                Else
                    context.SetInt64(Convert.ToInt64(v))
                End If
                Return SQLiteErrorCode.Ok
            End Function

        End Class

        <SQLiteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
        Private Class FuncionGETDATE
            Inherits SQLiteFunction
            Public Overrides Function Invoke(args() As Object) As Object
                Return Date.Now
            End Function
        End Class

        <SQLiteFunction(Name:="SYSDATETIME", Arguments:=0, FuncType:=FunctionType.Scalar)>
        Private Class FuncionSYSDATETIME
            Inherits SQLiteFunction
            Public Overrides Function Invoke(args() As Object) As Object
                Return Date.Now
            End Function
        End Class

        ''' <summary>
        ''' CONNECTIONPROPERTY(property): a file database is reached on this machine, which SQL
        ''' Server reports as "&lt;local machine&gt;"; properties it does not know give NULL.
        ''' </summary>
        <SQLiteFunction(Name:="CONNECTIONPROPERTY", Arguments:=1, FuncType:=FunctionType.Scalar)>
        Private Class FuncionCONNECTIONPROPERTY
            Inherits SQLiteFunction
            Public Overrides Function Invoke(args() As Object) As Object
                Select Case Convert.ToString(args(0)).ToLowerInvariant
                    Case "client_net_address", "local_net_address"
                        Return "<local machine>"
                    Case "net_transport"
                        Return "Shared memory"
                    Case Else
                        Return DBNull.Value
                End Select
            End Function
        End Class

    End Class

    Namespace Extensiones

        Public Module StringExtensions

            ''' <summary>Nothing becomes "".</summary>
            <Extension>
            Public Function NothingAVacio(Texto As String) As String
                Return If(Texto, "")
            End Function

            ''' <summary>At most Longitud characters.</summary>
            <Extension>
            Public Function Acortar(Texto As String, Longitud As Integer) As String
                If Texto Is Nothing OrElse Texto.Length <= Longitud Then Return Texto
                Return Texto.Substring(0, Longitud)
            End Function

            ''' <summary>Exactly Longitud characters: cut, or padded with spaces on the right.</summary>
            <Extension>
            Public Function LongitudFija(Texto As String, Longitud As Integer) As String
                Return If(Texto, "").PadRight(Longitud).Substring(0, Longitud)
            End Function

            ''' <summary>The first letter upper case, the rest lower case.</summary>
            <Extension>
            Public Function PrimeraLetraFraseMayusculas(Texto As String) As String
                If String.IsNullOrEmpty(Texto) Then Return Texto
                Return Texto.Substring(0, 1).ToUpper & Texto.Substring(1).ToLower
            End Function

            Private ReadOnly Articulos As String() = {"el", "la", "los", "las", "un", "una", "unos", "unas", "lo", "al", "del", "de", "y", "e", "o", "u", "a", "en", "con", "por", "para"}

            ''' <summary>
            ''' Each word with its first letter upper case, except articles and other short linking
            ''' words after the first word, which stay lower case.
            ''' </summary>
            <Extension>
            Public Function PrimeraLetraFraseMayusculasSinArticulos(Texto As String) As String
                If String.IsNullOrEmpty(Texto) Then Return Texto
                Dim palabras = Texto.ToLower.Split(" "c)
                For i = 0 To palabras.Length - 1
                    If palabras(i) <> "" AndAlso (i = 0 OrElse Not Articulos.Contains(palabras(i))) Then
                        palabras(i) = palabras(i).Substring(0, 1).ToUpper & palabras(i).Substring(1)
                    End If
                Next
                Return String.Join(" ", palabras)
            End Function

            ''' <summary>The text without accents and other diacritics.</summary>
            <Extension>
            Public Function RemoveDiacritics(Texto As String) As String
                If Texto Is Nothing Then Return Nothing
                Dim sb As New StringBuilder
                For Each c In Texto.Normalize(NormalizationForm.FormD)
                    If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark Then sb.Append(c)
                Next
                Return sb.ToString.Normalize(NormalizationForm.FormC)
            End Function

            ''' <summary>
            ''' A Spanish mobile number: nine digits starting with 6 or 7, optionally after +34 or
            ''' 0034; spaces, dots and dashes are ignored.
            ''' </summary>
            <Extension>
            Public Function EsNumeroTelefonoMovilEspañolValido(Texto As String) As Boolean
                If Texto Is Nothing Then Return False
                Dim limpio = Text.RegularExpressions.Regex.Replace(Texto, "[\s\.\-]", "")
                Return Text.RegularExpressions.Regex.IsMatch(limpio, "^(\+34|0034)?[67]\d{8}$")
            End Function

        End Module

        Public Module EntityExtensions

            ''' <summary>The context that tracks the entity (Nothing when it is detached).</summary>
            <Extension>
            Public Function ObtieneContexto(Entidad As EntityObject) As ObjectContext
                Dim rm = CType(Entidad, IEntityWithRelationships).RelationshipManager
                Dim envoltorio = GetType(RelationshipManager).GetProperty("WrappedOwner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(rm, Nothing)
                Dim propiedad = envoltorio.GetType.GetProperty("Context")
                Return CType(propiedad.GetValue(envoltorio, Nothing), ObjectContext)
            End Function

        End Module

        Public Module ObjectExtensions

            ''' <summary>The object as XML text (tsl5.Utilidades.Serializar).</summary>
            <Extension>
            Public Function Serializar(Of T)(Objeto As T) As String
                Return Utilidades.Serializar(Objeto)
            End Function

        End Module

        ''' <summary>String predicates for queries, handed on to System.Linq.Dynamic.Core.</summary>
        Public Module DynamicQueryable

            <Extension>
            Public Function Where(Of T)(Origen As IEnumerable(Of T), Predicado As String, ParamArray Valores As Object()) As IQueryable(Of T)
                Return System.Linq.Dynamic.Core.DynamicQueryableExtensions.Where(Origen.AsQueryable, Predicado, Valores)
            End Function

        End Module

    End Namespace

End Namespace

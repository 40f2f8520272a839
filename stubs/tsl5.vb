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
                FuncionesRegistradas = True
            End SyncLock
        End Sub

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

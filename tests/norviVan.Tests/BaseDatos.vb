<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gives each test a fresh SQLite database made from src/BRISATRA.sql, reached the way a caller
''' reaches it: the settings of App.config, then Utilidades.ObtieneCBD.
''' </summary>
Public Module BaseDatos

    Private ReadOnly Script As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BRISATRA.sql"))

    Private Ajustes As tsl5.Datos.BBDD

    ''' <summary>The library's callers run under a Spanish culture (es-ES); so do the tests.</summary>
    Public Sub CulturaEspañola()
        Dim es = New Globalization.CultureInfo("es-ES")
        Globalization.CultureInfo.DefaultThreadCurrentCulture = es
        Threading.Thread.CurrentThread.CurrentCulture = es
        Threading.Thread.CurrentThread.CurrentUICulture = es
    End Sub

    Public Function NuevaBD() As tsl5.Datos.BBDD
        CulturaEspañola()
        ' A caller reads its settings once, at start. Under Mono the test host's configuration is
        ' lost once the first context has loaded Entity Framework's, so they are kept here.
        If Ajustes Is Nothing Then
            Utilidades.bdSOLDEREL = Nothing
            Ajustes = Utilidades.ObtieneCBD()
        End If
        Utilidades.bdSOLDEREL = Ajustes
        Utilidades.ip = ""
        Dim cbd = Utilidades.ObtieneCBD()
        Directory.CreateDirectory(cbd.Servidor)
        Dim Fichero = Path.Combine(cbd.Servidor, cbd.DataBase & ".db")
        If File.Exists(Fichero) Then File.Delete(Fichero)
        Using cn As New SQLiteConnection("Data Source=" & Fichero)
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = Script
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return cbd
    End Function

    ''' <summary>A fresh database and a context on it, as NuevoContextoBRISATRA gives it.</summary>
    Public Function NuevoContexto(Optional ConEventos As Boolean = False, Optional Aplicacion As tsWPF.tsUserControl = Nothing, Optional aw As accesoswebcoas = Nothing) As BRISATRAEntities
        NuevaBD()
        Return Utilidades.NuevoContextoBRISATRA(ConEventos, Aplicacion, aw)
    End Function

    ''' <summary>
    ''' The id of the Enumeraciones row of that code, added and saved if missing: the real tables hold the
    ''' types, street kinds and countries that other rows point at by id, and so does the stand-in. Id gives
    ''' the row an id that the library names (Trabajos.TipoActuacionEnum...).
    ''' </summary>
    Public Function Enumeracion(bd As BRISATRAEntities, Codigo As String, Optional Descripcion As String = Nothing, Optional Id As Integer? = Nothing) As Integer
        Dim e = bd.Enumeraciones.FirstOrDefault(Function(x) x.Codigo = Codigo)
        If e IsNot Nothing Then Return e.idEnumeracion
        If Id.HasValue Then
            bd.ExecuteStoreCommand("INSERT INTO Enumeraciones (idEnumeracion, Codigo, Descripcion, Oculto) VALUES ({0}, {1}, {2}, 0)", Id, Codigo, If(Descripcion, Codigo))
            Return Id.Value
        End If
        e = New Enumeraciones With {.Codigo = Codigo, .Descripcion = If(Descripcion, Codigo)}
        bd.Enumeraciones.AddObject(e)
        bd.SaveChanges()
        Return e.idEnumeracion
    End Function

End Module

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

End Module

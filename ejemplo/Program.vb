''' <summary>
''' A caller's part, and no more: its settings (App.config), a database made from BRISATRA.sql,
''' a context, and three of the library's jobs, printing what each returns.
''' Usage: mono Ejemplo.exe [database folder]
''' </summary>
Module Program

    Sub Main(args As String())
        ' The library's callers run under a Spanish culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")

        ' Settings: App.config gives "folder,port" and the database name; a folder may be given.
        Dim cbd = Utilidades.ObtieneCBD()
        If args.Length > 0 Then cbd.Servidor = args(0)
        Directory.CreateDirectory(cbd.Servidor)
        Dim Fichero = Path.Combine(cbd.Servidor, cbd.DataBase & ".db")
        File.Delete(Fichero)
        Using cn As New SQLiteConnection("Data Source=" & Fichero)
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BRISATRA.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Console.WriteLine("Database: " & Fichero)

        Using bd = Utilidades.NuevoContextoBRISATRA()
            Console.WriteLine("Server time: " & Utilidades.AhoraSqlServer(bd).ToString("yyyy-MM-dd") & ", client: " & bd.ip)

            ' A member added and read back.
            bd.AddToColegiados(New Colegiados With {.NumeroColegiado = "1234", .NIF = "00000000T", .RazonSocial = "García López, Ana"})
            bd.SaveChanges()
            Dim col = bd.Colegiados.First(Function(x) x.NumeroColegiado = "1234")
            Console.WriteLine("Member " & col.NumeroColegiado & ": " & col.RazonSocial & " (id " & col.idColegiado & ")")

            ' A visado cost computed for a document, from a fixed-price document type.
            For Each e In {"CAJA.IVAFEM|IVA¡FEM¡21", "VIS.AÑOACTP|24", "VIS.MODCOL24|1,5"}
                bd.AddToEnumeraciones(New Enumeraciones With {.Codigo = e.Split("|"c)(0), .Descripcion = e.Split("|"c)(1)})
            Next
            Dim Tipo As New tiposdocumentosSOLDEREL With {.Descripcion = "Proyecto básico", .PrecioFijo = 300, .Fases = New Fases With {.CodigoFase = "PB"}}
            Dim Doc As New Documentos With {.Trabajos = New Trabajos With {.DescripcionTrabajo = "Vivienda unifamiliar", .Colegiados = col}, .tiposdocumentosSOLDEREL = Tipo, .NumeroExpedienteDocumento = "24/00001-001", .ReferenciaPagoAnticipado = "", .ReferenciaPagoAnticipadoAsignada = ""}
            Dim cc As New calculoscostesvisado With {.CaracteristicasG = "", .CaracteristicasEc = ""}
            cc.desglosedocumentos.Add(New desglosedocumentos With {.tiposdocumentosSOLDEREL = Tipo, .TipoHonorario = "", .Fases = "", .Mision = "", .Parametros = "", .TarifaHonorarios = "", .Conjunto = "", .CoefcienteMinMay = "", .Observaciones = ""})
            Doc.calculoscostesvisado.Add(cc)
            bd.AddToDocumentos(Doc)
            bd.SaveChanges()
            preciosreferencia.EstableceAñoPrecioActual()
            CalculoCostesVisado.RecalculaCostes(bd, Doc)
            Console.WriteLine("Visado of " & Doc.NumeroExpedienteDocumento & ": control " & cc.ControlDocumental & ", price " & cc.PrecioVisado & ", with VAT " & cc.ImporteTasas)

            ' A new document status recorded.
            bd.AddToestadoscolegio(New estadoscolegio With {.Codigo = "CAJA", .Descripcion = "Pendiente de pago"})
            bd.SaveChanges()
            historicosestados.CreaNuevoEstado(bd, Doc, "CAJA", "", Nothing, Nothing)
            bd.SaveChanges()
            Console.WriteLine("Status of " & Doc.NumeroExpedienteDocumento & ": " & Doc.historicosestados.Last.Estado & " (idEstado " & Doc.idEstado & ")")
        End Using
    End Sub

End Module

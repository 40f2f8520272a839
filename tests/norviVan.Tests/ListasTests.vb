''' <summary>Cached lookup lists and the notices data set.</summary>
Public Class ListasTests

    Private Shared Sub Vacia(t As Type, Nombre As String)
        Dim f = t.GetField(Nombre, BindingFlags.NonPublic Or BindingFlags.Static)
        If f IsNot Nothing Then
            f.SetValue(Nothing, Nothing)
        Else
            t.GetProperty(Nombre, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        End If
    End Sub

    <Fact>
    Public Sub ListasCacheadasLeenSuGrupoUnaVez()
        Using bd = BaseDatos.NuevoContexto()
            Dim td As New GruposEnumeraciones With {.Grupo = "TD"}
            Dim grar As New GruposEnumeraciones With {.Grupo = "GRAR"}
            bd.AddToEnumeraciones(New Enumeraciones With {.Codigo = "TD.CALLE", .Descripcion = "Calle", .GruposEnumeraciones = td})
            bd.AddToEnumeraciones(New Enumeraciones With {.Codigo = "GRAR.2", .Descripcion = "Media", .ValorNumerico1 = 2, .GruposEnumeraciones = grar})
            bd.AddToEnumeraciones(New Enumeraciones With {.Codigo = "GRAR.1", .Descripcion = "Baja", .ValorNumerico1 = 1, .GruposEnumeraciones = grar})
            bd.AddToFases(New Fases With {.CodigoFase = "PE"})
            bd.AddToFases(New Fases With {.CodigoFase = "AN"})
            bd.AddToTiposDocumentos(New TiposDocumentos With {.Descripcion = "Proyecto"})
            bd.SaveChanges()
        End Using
        Vacia(GetType(Enumeraciones), "_ListadoTiposDomicilio")
        Vacia(GetType(desgloseusos), "_ListadoGradosReforma")
        Vacia(GetType(Fases), "lf")
        Vacia(GetType(BRISATRAEntities), "_ListaTiposDocumentos")

        Assert.Equal({"Calle"}, Enumeraciones.ListadoTiposDomicilio.Select(Function(x) x.Descripcion))
        Assert.Equal({"Baja", "Media"}, desgloseusos.ListadoGradosReforma.Select(Function(x) x.Descripcion))
        Assert.Equal({1, 2}, desgloseusos.ListadoGradosReforma.Select(Function(x) x.Valor))
        Assert.Equal({"AN", "PE"}, Fases.ListadoFases.Select(Function(x) x.CodigoFase))
        Assert.Equal("Proyecto", BRISATRAEntities.ListaTiposDocumentos().Single().Descripcion)

        ' Filled once: a row added later is not seen until the cache is emptied.
        Using bd = Utilidades.NuevoContextoBRISATRA()
            bd.AddToFases(New Fases With {.CodigoFase = "DO"})
            bd.SaveChanges()
        End Using
        Assert.Equal(2, Fases.ListadoFases.Count)
    End Sub

    <Fact>
    Public Sub ConjuntoDeAvisosGuardaYLeeSusFilas()
        Dim ds As New AVISOSDD
        Dim fila = ds.Avisodd.NewAvisoddRow()
        fila.NumeroGeneracion = "7"
        fila.NIFColegiado = "00000000T"
        ds.Avisodd.AddAvisoddRow(fila)
        Dim xml As New IO.StringWriter
        ds.WriteXml(xml)

        Dim leido As New AVISOSDD
        leido.ReadXml(New IO.StringReader(xml.ToString()))
        Assert.Equal("00000000T", leido.Avisodd.Single().NIFColegiado)
        Assert.True(leido.Avisodd.Single().IsPlantillaNull())
    End Sub

End Class

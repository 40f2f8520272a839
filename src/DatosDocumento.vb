''' <summary>
''' Builds a serializable snapshot of a document from the Documentos entity by copying its scalar
''' fields and turning its related work, architects, properties and collaborators into Datos*
''' objects. Both constructors create the three lists first, so they are never Nothing, even when a
''' source collection is empty or the parameterless constructor is used.
''' </summary>
<Serializable()>
Public Class DatosDocumento

    Sub New()
        Me.Promotores = New List(Of DatosPromotor)
        Me.Arquitectos = New List(Of DatosArquitectos)
        Me.OtrosColaboradores = New List(Of DatosOtrosColaboradores)
    End Sub

    Sub New(Documento As Documentos)
        Me.Promotores = New List(Of DatosPromotor)
        Me.Arquitectos = New List(Of DatosArquitectos)
        Me.OtrosColaboradores = New List(Of DatosOtrosColaboradores)

        With Documento
            Me.idDocumento = .idDocumento
            Me.NumeroDocumento = .NRL
            Me.NumeroEnvio = .UltimoEnvio
            Me.FechaEnvio = .FechaUltimoEnvio
            Me.VisadoUrgente = .VisadoUrgente
            ' Only the description text of the related document type is kept, not its key.
            Me.TipoDocumento = .TiposDocumentos.Descripcion
            Me.DescripcionFaseUnica = .DescripcionFaseUnica
            Me.CosteArquitecto = .CosteArquitecto
            ' The source property is the singular CostePromotor, while the target is named in the
            ' plural.
            Me.CostePromotores = .CostePromotor

            ' The related work is converted once here, so Trabajo holds a DatosTrabajo built from
            ' it.
            Me.Trabajo = New DatosTrabajo(.Trabajos)

            ' Each ArqInter entry becomes one DatosArquitectos, kept in the order the collection
            ' yields them.
            For Each a In .ArqInter
                Me.Arquitectos.Add(New DatosArquitectos(a))
            Next

            ' Promoters are taken from the Propiedades collection, one DatosPromotor per entry.
            For Each p In .Propiedades
                Me.Promotores.Add(New DatosPromotor(p))
            Next

            'añadir los datos de colaboradores
            For Each c In .Colaboradores
                Me.OtrosColaboradores.Add(New DatosOtrosColaboradores(c))
            Next

        End With
    End Sub

    Property idDocumento As Integer
    Property Promotores As List(Of DatosPromotor)
    Property Arquitectos As List(Of DatosArquitectos)
    Property OtrosColaboradores As List(Of DatosOtrosColaboradores)
    Property Trabajo As DatosTrabajo
    Property NumeroDocumento As String
    Property NumeroEnvio As Integer
    Property FechaEnvio As Date
    Property VisadoUrgente As Boolean
    Property TipoDocumento As String
    Property DescripcionFaseUnica As String
    Property CosteArquitecto As Double
    Property CostePromotores As Double
End Class

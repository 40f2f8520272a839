''' <summary>
''' Lightweight colegiado record: ListadoColegiadoReducido projects an IQueryable of Colegiados into
''' instances, and the read-only properties derive display text and a detail link from the copied
''' fields.
''' </summary>
Public Class ColegiadoReducido
    Public Property idColegiado As Integer
    Public Property Nombre As String
    Public Property Apellidos As String
    Public Property NumeroColegiado As String
    Public Property NIF As String
    Public Property FechaBaja As Date?

    Public ReadOnly Property ApellidosNombre As String
        Get
            Return Apellidos & ", " & Nombre
        End Get
    End Property

    Public ReadOnly Property ApellidosNombreNumeroColegiado As String
        Get
            Return Apellidos & ", " & Nombre & " (Nº Colegiado " & NumeroColegiado & ")"
        End Get
    End Property

    Public Shared Function ListadoColegiadoReducido(iqColegiados As IQueryable(Of Colegiados)) As List(Of ColegiadoReducido)

        ' Only these six columns are selected, and ToList runs the query at once, so later changes
        ' to the source are not reflected in the list.
        Return (From x In iqColegiados
                Select New ColegiadoReducido With {
                    .idColegiado = x.idColegiado,
                    .Nombre = x.Nombre,
                    .Apellidos = x.Apellidos,
                    .NumeroColegiado = x.NumeroColegiado,
                    .NIF = x.NIF,
                    .FechaBaja = x.FechaBaja}).ToList

    End Function

    Public ReadOnly Property linkDetalles() As String
        Get
            ' The digest covers a fixed prefix plus the number, so the cl value changes whenever
            ' NumeroColegiado does.
            Dim miClave As String = tsl5.crypt.SHA1("SALT_PLACEHOLDER." & NumeroColegiado)
            Return "id=" & NumeroColegiado & "&cl=" & miClave
        End Get
    End Property
End Class

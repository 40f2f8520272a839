''' <summary>
''' Data holder pairing a colegiado with document and trabajo ids, plus a display string built from
''' surname, name and number.
''' </summary>
Public Class ArqInterExtendido

    Public Property idColegiado As Integer
    Public Property idDocumento As Integer
    Public Property idTrabajo As Integer
    Public Property Apellidos As String
    Public Property Nombre As String
    Public Property CIF As String
    Public Property NumeroColegiado As String
    Public ReadOnly Property ApellidosNombreNumeroColegiado As String
        Get
            ' A field left as Nothing concatenates as empty text here, so this never throws.
            Return Apellidos & ", " & Nombre & " (Nº Colegiado " & NumeroColegiado & ")"
        End Get
    End Property
End Class

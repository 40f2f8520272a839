' Extends the comunicacionesinternas entity with a nullable number that hides an id of 0, and a
' Visualizado flag stored as a timestamp on the first recipient whose idDepartamento is in
' idDepartamentos. RefrescaCamposSoloLectura raises the change notification that the setter-less
' NumeroComunicacion cannot raise itself.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Linq

Partial Public Class comunicacionesinternas
    Public ReadOnly Property NumeroComunicacion As Integer?
        Get
            ' An id of 0 gives Nothing, so 0 shows as empty while 15 shows as 15.
            If idComunicacion = 0 Then
                Return Nothing
            Else
                Return idComunicacion
            End If

        End Get
    End Property

    Public Property Visualizado As Boolean
        Get
            If idDepartamentos.Count > 0 Then
                Dim Dest As destinatarioscomunicacioninterna
                ' Recipients without a department are skipped, and only the first match is read
                ' or, in the setter, stamped.
                Dest = destinatarioscomunicacioninterna.FirstOrDefault(Function(x) x.idDepartamento.HasValue AndAlso idDepartamentos.Contains(x.idDepartamento))

                If Dest IsNot Nothing Then Return Dest.FechaVistoDepartamento.HasValue
            End If

            ' False when idDepartamentos is empty or no recipient matches.
            Return False
        End Get
        Set(value As Boolean)
            If idDepartamentos.Count > 0 Then
                Dim Dest As destinatarioscomunicacioninterna
                Dest = destinatarioscomunicacioninterna.FirstOrDefault(Function(x) x.idDepartamento.HasValue AndAlso idDepartamentos.Contains(x.idDepartamento))
                If Dest IsNot Nothing Then
                    ' True stamps the current local time and False clears it; with no match the
                    ' value is dropped.
                    If value Then
                        Dest.FechaVistoDepartamento = Now
                    Else
                        Dest.FechaVistoDepartamento = Nothing
                    End If
                End If
            End If
        End Set
    End Property

    Public Sub RefrescaCamposSoloLectura()
        OnPropertyChanged("NumeroComunicacion")
    End Sub

End Class

' Loads every Fases row ordered by CodigoFase into a shared list on first read, then returns that
' cached list on later reads.
Partial Public Class Fases
    Private Shared lf As List(Of Fases)
    Public Shared ReadOnly Property ListadoFases As List(Of Fases)
        Get
            If lf Is Nothing Then
                Dim bd As BRISATRAEntities = NuevaConexion(bdSOLDEREL, False)
                ' ToList runs the query immediately, so the cache holds loaded rows rather than a
                ' deferred query.
                lf = (From x In bd.Fases Order By x.CodigoFase).ToList
            End If
            Return lf
        End Get
    End Property


End Class

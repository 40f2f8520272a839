' Adds reconciliation totals and a year/month view of the date range. Bank movements are summed by
' Importe, and entries by Debe minus Haber. Año and Mes keep their own values. Once both are set,
' setting either one rewrites FechaInicio and FechaFin to span that month; until then, each reads
' from FechaInicio.
Partial Public Class conciliacionesbancarias

    Public ReadOnly Property ImporteExtractosConciliados As Double
        Get
            Return movimientosbancarios.Sum(Function(x) x.Importe)
        End Get
    End Property
    Public ReadOnly Property ImporteApuntesConciliados As Double
        Get
            ' An entry with Debe 100 and Haber 30 adds 70.
            Return apuntes.Sum(Function(x) x.Debe - x.Haber)
        End Get
    End Property


    Private _Año As Integer? = Nothing
    Public Property Año As Nullable(Of Integer)
        Get
            If _Año.HasValue Then
                Return _Año
            Else
                ' A FechaInicio still at the default date means no period is set, so Nothing is
                ' returned.
                If FechaInicio = CDate(Nothing) Then Return Nothing
                Return FechaInicio.Year
            End If
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _Año = value
            ' If only one part is set, or one is cleared, both dates stay unchanged.
            If _Año IsNot Nothing AndAlso _Mes IsNot Nothing Then
                FechaInicio = New DateTime(_Año.Value, _Mes.Value, 1)
                ' DaysInMonth supplies the last day, e.g. 29 for month 2 of a leap year.
                FechaFin = New DateTime(_Año.Value, _Mes.Value, Date.DaysInMonth(_Año.Value, _Mes.Value))
            End If
            OnPropertyChanged("Año")
        End Set

    End Property

    Private _Mes As Integer? = Nothing
    Public Property Mes As Nullable(Of Integer)
        Get
            If _Mes.HasValue Then
                Return _Mes
            Else
                If FechaInicio = CDate(Nothing) Then Return Nothing
                Return FechaInicio.Month
            End If
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _Mes = value
            If _Año IsNot Nothing AndAlso _Mes IsNot Nothing Then
                FechaInicio = New DateTime(_Año.Value, _Mes.Value, 1)
                FechaFin = New DateTime(_Año.Value, _Mes.Value, Date.DaysInMonth(_Año.Value, _Mes.Value))
            End If
            OnPropertyChanged("Mes")
        End Set
    End Property

End Class

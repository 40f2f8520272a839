''' <summary>
''' Collects, at one date, what a bank reconciliation of one account needs: the ledger balance, the
''' closing balance of the bank statement, and the bank movements and ledger entries still
''' unreconciled at that date. All work happens in the constructor against bd, and it throws unless
''' a statement for the account's box ends exactly on Fecha.
''' </summary>
Public Class InformeConciliacionBancaria
    Sub New(bd As BRISATRAEntities, NumeroCuenta As String, Fecha As Date)
        Dim bc As extractosbancarios

        ' First throws when the account has no fiscal year covering Fecha; both FechaInicio and
        ' FechaFin (the year's last day) are inclusive.
        Me.Cuenta = bd.cuentas.First(Function(x) x.NumeroCuenta = NumeroCuenta _
                                     And x.ejercicioscontables.FechaInicio <= Fecha And x.ejercicioscontables.FechaFin >= Fecha)

        ' The box is found by its ledger account number, and First throws if no box uses this
        ' account.
        Me.caja = bd.cajas.First(Function(x) x.CuentaContable = NumeroCuenta)
        Me.Fecha = Fecha

        Me.SaldoContable = Me.Cuenta.SaldoAFecha(Fecha)

        ' A statement is used only when its end date equals Fecha; statements whose range merely
        ' covers Fecha are ignored.
        bc = bd.extractosbancarios.FirstOrDefault(Function(x) x.idCaja = Me.caja.idCaja And x.FechaFinal = Fecha)

        If bc Is Nothing Then
            Throw New Exception("No existe ningún extracto bancario de esta cuenta con fecha final " & Fecha.ToString("dd/MM/yyyy"))
        Else
            Me.SaldoEnBanco = bc.SaldoFinal
            ' A movement stays pending when it is dated on or before Fecha and is either
            ' unreconciled or reconciled in a reconciliation ending after Fecha; with Fecha on the
            ' 30th, a movement reconciled in one ending on the 31st still counts.
            Me.MovimientosPendientesConciliar = bc.movimientosbancarios.Where(Function(x) x.FechaOperacion <= Fecha _
                                                And (Not x.idConciliacion.HasValue OrElse x.conciliacionesbancarias.FechaFin > Fecha)).ToList
        End If

        ' Ledger entries use the same pending rule, dated by their asiento, over all entries of
        ' the account rather than only this statement.
        Me.ApuntesPendientesConciliar = bd.apuntes.Where(Function(x) x.asientos.Fecha <= Fecha _
                                              And x.idCuenta = Me.Cuenta.idCuenta _
                                              And (Not x.idConciliacion.HasValue OrElse x.conciliacionesbancarias.FechaFin > Fecha)).ToList


    End Sub

    Property Cuenta As cuentas
    Property caja As cajas
    Property Fecha As Date
    Property SaldoEnBanco As Double
    Property SaldoContable As Double
    Property MovimientosPendientesConciliar As List(Of movimientosbancarios)
    Property ApuntesPendientesConciliar As List(Of apuntes)

End Class

Imports System.Data.Entity

Partial Public Class apuntes
    ''' <summary>
    ''' Builds one entry per TiposDocumentos value, in the order GetValues returns them, so adding
    ''' an enum member adds a list entry.
    ''' </summary>
    Public Shared Function ListaTiposDocumentos() As List(Of Tipo)
        Dim Listado As New List(Of Tipo)
        For Each Tipo As TiposDocumentos In [Enum].GetValues(GetType(TiposDocumentos))
            Dim Añadir As New Tipo
            With Añadir
                .id = Tipo
                ' Underscores in enum names become spaces for display, while id keeps the numeric
                ' value, 1 or 2.
                .Descripcion = Tipo.ToString.Replace("_", " ")
            End With
            Listado.Add(Añadir)
        Next
        Return Listado
    End Function

    Public Enum TiposDocumentos
        RECIBO = 1
        OTRO = 2
    End Enum

    Public Function DebeAnterior(ByVal bd As BRISATRAEntities, ByVal Fecha As Date) As Double

        ' Devolver Saldo contable de las cuentas a una fecha.
        Try


            ' Only entries dated strictly before Fecha count. ToList loads them and the sum runs
            ' in memory, giving 0 when none match.
            Dim ConsultaApunte = (From X As apuntes In bd.apuntes
                                  Where X.idCuenta = Me.idCuenta And X.asientos.Fecha < Fecha
                                  Select X).ToList

            Return ConsultaApunte.Sum(Function(x) x.Debe)

        Catch ex As Exception
            ' Rethrows with the same message and keeps the caught exception as InnerException.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    Public Function HaberAnterior(ByVal bd As BRISATRAEntities, ByVal Fecha As Date) As Double

        Try


            Dim ConsultaApunte = (From X As apuntes In bd.apuntes
                                  Where X.idCuenta = Me.idCuenta And X.asientos.Fecha < Fecha
                                  Select X).ToList

            Return ConsultaApunte.Sum(Function(x) x.Haber)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    Public ReadOnly Property Saldo As Double
        Get
            ' Rounded to two decimals, half to even, so Debe 120.456 and Haber 20 give 100.46.
            Return Math.Round(Me.Debe - Me.Haber, 2)
        End Get
    End Property


    Private _Conciliado As Boolean?
    Public Property Conciliado As Boolean
        Get
            ' Once the setter has run, its value replaces the computed result for the rest of this
            ' object's life.
            If _Conciliado.HasValue Then
                Return _Conciliado
            Else
                ' Nuevo 16/05/2019
                ' Si el objeto "conciliacionbancaria" está establecido, y es diferente de la conciliacion del apunte
                ' No ha sido conciliado!!
                ' Si el objeto " conciliacionbancaria" está establecido, y es de la misma conciliacion que el apunte
                ' Está conciliado

                ' Si el objeto "conciliacionbancaria" No está establecido
                ' Si el apunte tiene "Conciliacion" está conciliado
                ' Si el apunte No tiene "conciliación" No está conciliado

                If Me.ConciliacionActual_TMP IsNot Nothing Then

                    Dim CodigoConciliacion As Integer = Me.ConciliacionActual_TMP.idConciliacion

                    ' When idConciliacion is Nothing the comparison yields Nothing, which If
                    ' treats as False, so the Else branch returns False through HasValue.
                    If Me.idConciliacion <> CodigoConciliacion Then
                        Return False
                    Else
                        Return Me.idConciliacion.HasValue
                    End If

                Else
                    Return Me.idConciliacion.HasValue
                End If

            End If

        End Get

        Set(value As Boolean)
            ' Si es true lo conciliamos
            _Conciliado = value
            If value Then
                ' True links the entry to ConciliacionActual_TMP, and False only clears
                ' idConciliacion.
                Me.conciliacionesbancarias = Me.ConciliacionActual_TMP
            Else
                Me.idConciliacion = Nothing

            End If

        End Set
    End Property

    Public Property ConciliacionActual_TMP As conciliacionesbancarias


    Public ReadOnly Property ConciliadoEn As String
        Get
            ' Text appears only when the entry belongs to a reconciliation other than the current
            ' one. Año and Mes are read from the linked conciliacionesbancarias, and the month is
            ' not zero-padded.
            If Me.ConciliacionActual_TMP IsNot Nothing AndAlso Me.idConciliacion IsNot Nothing AndAlso Me.idConciliacion <> Me.ConciliacionActual_TMP.idConciliacion Then
                Return "Nº Conc.: " & Me.idConciliacion & " (" & Me.conciliacionesbancarias.Año.ToString & "-" & Me.conciliacionesbancarias.Mes.ToString & ")"
            Else
                Return ""
            End If
        End Get

    End Property

    Public Property NumeroCuentaTmp As String

    Public Property DescripcionCuentaTmp As String

End Class

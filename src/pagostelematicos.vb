' Creates and saves telematic payment records, and gives read-only views of their linked payment
' data and their state. The shared factory opens a new context, rejects a repeat payment for the
' document-visa and registration-prepay origins, fills the entity, draws a random nine-digit
' confirmation code and saves. The linked document, cash movements and issued invoices load lazily
' on first access, behind one shared flag, and only for the document-visa origin. The state is
' derived from which date fields are set, checked in a fixed priority order.
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Text
Imports System.Linq
Imports PKICOAS
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft
Imports tsl5.Extensiones

Partial Public Class pagostelematicos

#Region "Insercion"
	Public Enum OrigenPagoEnum
		PAGO_GENERICO
		PAGO_DOCUMENTO_VISADO
		PREPAGO_REGISTRO
		PAGO_CERTIFICADO_HABILITACION
		PAGO_TRAMITE
	End Enum

	Public Enum TipoAplicacionEnum
		DOCUMENTOS = 1
		SERVICIOSCOAS = 2
		PAGOTRAMITE = 3
		OTROS = 99
	End Enum

	Public Enum TipoPagoEnum
		TARJETA = 0
		TRANSFERENCIA = 1
		BIZUM = 2
	End Enum

	Public Shared Function GeneraPagoTelematico(OrigenPago As OrigenPagoEnum, Referencia As String, CIF As String, RazonSocial As String, CodigoPostal As String, idTipoDomicilio As Integer, Domicilio As String, Poblacion As String, Provincia As String, EmailConfirmacionPAgo As String, Telefono As String, Importe As Double, idAplicacion As Integer, Aplicacion As TipoAplicacionEnum, TipoPago As TipoPagoEnum) As pagostelematicos
		Try
			Dim _context As BRISATRAEntities = Utilidades.NuevoContextoBRISATRA(False, Nothing, Nothing)

			If OrigenPago = OrigenPagoEnum.PAGO_DOCUMENTO_VISADO OrElse OrigenPago = OrigenPagoEnum.PREPAGO_REGISTRO Then
				' Only earlier payments confirmed by the gateway or the browser count as
				' duplicates, so an unconfirmed earlier attempt does not block a new one.
				If _context.pagostelematicos.Any(Function(x) x.Referencia = Referencia AndAlso x.OrigenPago = OrigenPago AndAlso x.idAplicacion = idAplicacion AndAlso x.Aplicacion = Aplicacion AndAlso (x.FechaConfirmacionPasarela.HasValue OrElse x.FechaConfirmacionNavegador.HasValue)) Then
					Throw New TSException("El pago de este documento ya se ha realizado previamente", "ERROR_COMUN.PAGO_REALIZADO_PREVIAMENTE", Nothing)
				End If
			End If

			Dim np As New pagostelematicos
			' The entity is attached to the context before its fields are filled, so the single
			' SaveChanges below inserts it.
			_context.pagostelematicos.AddObject(np)
			With np
				.DNI = CIF.Trim.ToUpper
				.RazonSocial = RazonSocial
				.idTipoDomicilio = idTipoDomicilio
				.Domicilio = Domicilio
				.Poblacion = Poblacion
				.Provincia = Provincia
				.CodigoPostal = CodigoPostal
				.Referencia = Referencia.Trim().Acortar(100).ToUpper()
				.EmailConfirmacionPago = EmailConfirmacionPAgo.Trim.ToLower
				.Telefono = Telefono
				' Math.Round uses round-half-to-even by default, so 10.125 is stored as 10.12.
				.Importe = Math.Round(Importe, 2)
				.FechaCreacion = Now
				.OrigenPago = OrigenPago
				.idAplicacion = idAplicacion
				.Aplicacion = Aplicacion
				.TipoAplicacion = 0
				.TipoPago = TipoPago

				Randomize()
				Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
					Dim bytes(3) As Byte
					rng.GetBytes(bytes)
					' Four random bytes give an unsigned value, and Mod 899999999 brings it into
					' 0..899999998. Adding 100000000 gives 100000000..999999998, so the code
					' always has nine digits: a raw value of 5 becomes "100000005". The range fits
					' in an Int32, so CInt cannot overflow.
					.CodigoConfirmacionPago = (100000000 + CInt(BitConverter.ToUInt32(bytes, 0) Mod 899999999UI)).ToString
				End Using
			End With

			_context.SaveChanges()

			Return np
		Catch ex As Exception
			' Callers receive a plain Exception with the same message, and the original exception,
			' including any TSException, is kept as InnerException.
			Throw New Exception(ex.Message, ex)
		End Try

	End Function

#End Region

#Region "Datos pago"
	Private ReadOnly Property Documento As Documentos
		Get
			If Not _DatosPagoEstablecidos Then EstableceDatosPagos()
			Return _Documento
		End Get
	End Property

	Public ReadOnly Property MovimientosCaja As List(Of movimientoscaja)
		Get
			If Not _DatosPagoEstablecidos Then EstableceDatosPagos()
			Return _MovimientosCaja
		End Get
	End Property

	Public ReadOnly Property FacturasEmitidas As List(Of facturasemitidas)
		Get
			If Not _DatosPagoEstablecidos Then EstableceDatosPagos()
			Return _FacturasEmitidas
		End Get
	End Property

	''' <summary>
	''' Set after the first load for every origin, so origins other than document visa keep Nothing
	''' and are never queried again.
	''' </summary>
	Private _DatosPagoEstablecidos As Boolean
	Private _Documento As Documentos
	Private _MovimientosCaja As List(Of movimientoscaja)
	Private _FacturasEmitidas As List(Of facturasemitidas)

	Private Sub EstableceDatosPagos()
		Select Case CType(OrigenPago, OrigenPagoEnum)
			Case OrigenPagoEnum.PAGO_DOCUMENTO_VISADO
				' Queries run on the context this entity belongs to, not on a new one.
				With CType(Me.ObtieneContexto(), BRISATRAEntities)
					Dim doc As Documentos = .Documentos.FirstOrDefault(Function(x) x.idDocumento = Me.idAplicacion)
					_Documento = doc
					If doc IsNot Nothing Then
						' Grouping by movement lists each cash movement once, even when several
						' detail lines link it to the same document.
						_MovimientosCaja = .detallesmovimientoscaja.Where(Function(x) x.idDocumento = Me.idAplicacion) _
											.GroupBy(Function(x) x.movimientoscaja) _
											.Select(Function(x) x.FirstOrDefault.movimientoscaja).ToList
						' Only details that carry an invoice are used, and each movement group
						' gives the invoice of its first detail.
						_FacturasEmitidas = .detallesmovimientoscaja.Where(Function(x) x.idDocumento = Me.idAplicacion AndAlso x.idFacturaEmitida.HasValue) _
											.GroupBy(Function(x) x.movimientoscaja) _
											.Select(Function(x) x.FirstOrDefault.facturasemitidas).ToList
					End If
				End With
		End Select

		_DatosPagoEstablecidos = True
	End Sub
#End Region

#Region "Obtencion de informacion de pago"
	Public Shared Function ObtieneTipoPago(ds_ProcessedPayMethod As String) As TipoPagoEnum
		Return TipoPagoEnum.TARJETA
	End Function

	''' <summary>
	''' Maps the payment type to a three-letter code and throws for any value outside the three
	''' members.
	''' </summary>
	Public Shared Function ObtieneTipoPagoHP(tipoPago As TipoPagoEnum) As String
		Select Case tipoPago
			Case TipoPagoEnum.TRANSFERENCIA
				Return "CCT"
			Case TipoPagoEnum.TARJETA
				Return "TVR"
			Case TipoPagoEnum.BIZUM
				Return "BIZ"
			Case Else
				Throw New Exception("Tipo de pago no encontrado " & tipoPago.ToString)
		End Select
	End Function

	Public ReadOnly Property NumeroFacturasEmitidas() As String
		Get
			If Not _DatosPagoEstablecidos Then EstableceDatosPagos()
			' Returns an empty string when there is no data, otherwise the numbers joined by
			' semicolons, such as "A1;A2".
			If _FacturasEmitidas Is Nothing OrElse _FacturasEmitidas.Count = 0 Then Return ""
			Return String.Join(";", _FacturasEmitidas.Select(Function(x) x.NumeroFactura).ToArray)
		End Get
	End Property

	Public ReadOnly Property NumeroMovimientosCaja() As String
		Get
			If Not _DatosPagoEstablecidos Then EstableceDatosPagos()
			If _MovimientosCaja Is Nothing OrElse _MovimientosCaja.Count = 0 Then Return ""
			Return String.Join(";", _MovimientosCaja.Select(Function(x) x.Codigo).ToArray)
		End Get
	End Property

	Public ReadOnly Property DescripcionOrigenPago As String
		Get
			' Turns underscores into spaces, so PAGO_DOCUMENTO_VISADO reads "PAGO DOCUMENTO
			' VISADO".
			Return CType(OrigenPago, OrigenPagoEnum).ToString.Replace("_", " ")
		End Get
	End Property

	Public ReadOnly Property DescripcionTipoPago As String
		Get
			Return CType(TipoPago, TipoPagoEnum).ToString.Replace("_", " ")
		End Get
	End Property
#End Region

#Region "Estado"
	Public Enum EstadoEnum
		PENDIENTE_CONFIRMACION_PASARELA
		PENDIENTE_PROCESADO
		ERROR_PASARELA
		ERROR_PROCESADO
		''' <summary>
		''' The first four members take 0 to 3, and PROCESADO is fixed at 10.
		''' </summary>
		PROCESADO = 10
	End Enum

	Public ReadOnly Property Estado As EstadoEnum
		Get
			' Order matters: a processed date outranks both error dates, and a gateway error
			' outranks a processing error. A record with neither confirmation date is pending at
			' the gateway, and otherwise it is pending processing.
			If FechaProcesado.HasValue Then Return EstadoEnum.PROCESADO
			If FechaErrorPasarela.HasValue Then Return EstadoEnum.ERROR_PASARELA
			If FechaErrorProcesado.HasValue Then Return EstadoEnum.ERROR_PROCESADO
			If Not FechaConfirmacionPasarela.HasValue AndAlso Not FechaConfirmacionNavegador.HasValue Then Return EstadoEnum.PENDIENTE_CONFIRMACION_PASARELA
			Return EstadoEnum.PENDIENTE_PROCESADO
		End Get
	End Property

	Public ReadOnly Property DescripcionEstado As String
		Get
			Return Estado.ToString.Replace("_", " ")
		End Get
	End Property
#End Region

End Class

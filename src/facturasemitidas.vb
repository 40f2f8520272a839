' Adds read-only values to the invoice entity, computed from its stored amounts, date, number,
' series and related records. Amounts are summed over three tax bands and rounded to two decimals
' away from zero. File paths and the QR validation link are built from the invoice number and
' date. The link and QR visibility both use the newest configuration entry dated on or before the
' invoice date. The verification status comes from the related record with the highest id.
Imports System.Globalization



Partial Public Class facturasemitidas

    Public ReadOnly Property ImportePendiente As Double
        Get
            ' A midpoint such as 60.125 rounds up to 60.13 rather than to the even 60.12.
            Return Math.Round(Me.TotalFactura - Me.ImportePagado, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    Public ReadOnly Property BaseImponible As Double
        Get
            Return Math.Round(BaseImponible1 + BaseImponible2 + BaseImponible3, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    Public ReadOnly Property TotalIVA As Double
        Get
            Return Math.Round(ImporteIVA1 + ImporteIVA2 + ImporteIVA3, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property
    ''' <summary>
    ''' Dated invoices go in a folder named after the year. Undated ones go in series code plus the
    ''' first two characters after the slash. For example, "A/2401" with no date gives folder
    ''' "&lt;series&gt;\24\" and file "A-2401.pdf". The number must contain a slash when undated.
    ''' </summary>
    Public ReadOnly Property RutaFicheroPDF As String
        Get
            Dim Ruta As String
            If FechaFactura.HasValue Then
                Ruta = "c:\jalberen\FACTURAS\" & FechaFactura.Value.Year.ToString & "\"
            Else
                Ruta = "c:\jalberen\FACTURAS\" + Me.seriesfacturas.Codigo + "\" + NumeroFactura.Split("/"c)(1).Substring(0, 2) & "\"
            End If

            Dim fichero As String = NumeroFactura.Replace("/", "-")
            Return Ruta & fichero & ".pdf"
        End Get
    End Property

    'Si se modifica se debe revisar la propiedad FacturasAPagar_View.TotalIVA
    Public ReadOnly Property TotalFacturaSinIRPF As Double
        Get
            ' Unlike the amounts above, this sum is not rounded here; EnlaceQR rounds it when
            ' building the link.
            Return BaseImponible1 + BaseImponible2 + BaseImponible3 + ImporteIVA1 + ImporteIVA2 + ImporteIVA3
        End Get
    End Property

    Public Const Prod As String = "https://www2.agenciatributaria.gob.es/wlpl/TIKE-CONT/ValidarQR"
    Public Const TestValidate As String = "https://prewww2.aeat.es/wlpl/TIKE-CONT/ValidarQR"
    ''' <summary>
    ''' A missing ValorNumerico4 on the chosen entry compares as not greater than zero, so it
    ''' selects the test endpoint.
    ''' </summary>
    Public ReadOnly Property EnlaceQR As String
        Get
            If Me.FechaFactura.HasValue Then
                Dim ValidateURI As String
                Dim Ult = (From x In Enumeraciones.LConfsi
                           Where Not x.Fecha1 Is Nothing AndAlso x.Fecha1 <= FechaFactura
                           Order By x.Fecha1 Descending).FirstOrDefault
                If Not Ult Is Nothing Then
                    If Ult.ValorNumerico4 > 0 Then
                        ValidateURI = Prod
                    Else
                        ValidateURI = TestValidate
                    End If
                Else
                    ValidateURI = TestValidate
                End If

                ' The invariant culture keeps a dot as the decimal separator, so 121.5 is sent as
                ' "121.5" whatever the current locale. The date is sent as day-month-year, for
                ' example "05-03-2024".
                Return ValidateURI + "?nif=" + Enumeraciones.CIFEmpresa + "&numserie=" + Me.NumeroFactura + "&fecha=" + CDate(Me.FechaFactura).ToString("dd-MM-yyyy") + "&importe=" + Math.Round(Me.TotalFacturaSinIRPF, 2, MidpointRounding.AwayFromZero).ToString(CultureInfo.InvariantCulture)

            Else
                Dim ValidateURI = TestValidate
                ' Without a date the fecha parameter is sent empty and the test endpoint is always
                ' used.
                Return ValidateURI + "?nif=" + Enumeraciones.CIFEmpresa + "&numserie=" + Me.NumeroFactura + "&fecha=" + "&importe=" + Math.Round(Me.TotalFacturaSinIRPF, 2, MidpointRounding.AwayFromZero).ToString(CultureInfo.InvariantCulture)
            End If
        End Get
    End Property
    Public ReadOnly Property QRVisible As Boolean
        Get
            If Me.FechaFactura.HasValue Then
                Dim Ult = (From x In Enumeraciones.LConfsi
                           Where Not x.Fecha1 Is Nothing AndAlso x.Fecha1 <= FechaFactura
                           Order By x.Fecha1 Descending).FirstOrDefault
                If Not Ult Is Nothing Then
                    ' GetValueOrDefault turns a missing value into 0, which hides the QR.
                    Return Ult.ValorNumerico4.GetValueOrDefault > 0

                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Get
    End Property
    Public ReadOnly Property Tipo As String
        Get
            If FechaFactura.HasValue Then

                ' The rectifying label depends only on the series flag, not on whether any
                ' rectified invoices are linked.
                If Me.seriesfacturas.EsRectificativa Then
                    Return "FACTURA RECTIFICATIVA"
                Else
                    Return "FACTURA"
                End If
            Else
                Return "PRE-FACTURA"
            End If

        End Get
    End Property
    Public ReadOnly Property DescripcionFacturasRectificadas As String
        Get
            If Me.facturasemitidas1 IsNot Nothing AndAlso Me.facturasemitidas1.Count > 0 Then
                ' For example, two linked invoices give "Rectifica a la/s Factura/s: A/1; A/2".
                Return "Rectifica a la/s Factura/s: " & String.Join("; ", Me.facturasemitidas1.Select(Function(x) x.NumeroFactura))
            End If
            Return ""
        End Get

    End Property

    ''' <summary>
    ''' Follows the same folder and name rule as RutaFicheroPDF, only with a different extension.
    ''' </summary>
    Public ReadOnly Property RutaFicheroFRAF As String
        Get
            Dim Ruta As String
            If FechaFactura.HasValue Then
                Ruta = "c:\jalberen\FACTURAS\" & FechaFactura.Value.Year.ToString & "\"
            Else
                Ruta = "c:\jalberen\FACTURAS\" + Me.seriesfacturas.Codigo + "\" + NumeroFactura.Split("/"c)(1).Substring(0, 2) & "\"
            End If

            Dim fichero As String = NumeroFactura.Replace("/", "-")
            Return Ruta & fichero & ".fraf"
        End Get
    End Property
    Public Enum TipoDocumentoIdentidadEnum
        NIF_NIE_O_CIF
        PASAPORTE
        DOCUMENTO_OFICIAL
        CERTIFICADO_RESIDENCIA
        OTRO_DOC_PROBATORIO
        NO_CENSADO
    End Enum
    Public Enum AplicacionFacturaEnum
        DESCONOCIDA = 0
        TRAMITES = 1
    End Enum
    ''' <summary>
    ''' The first four members take the implicit values 0 to 3. SIN_REGISTROS is produced locally
    ''' when the invoice has no records.
    ''' </summary>
    Public Enum EstadoVerifactuEnum
        PENDIENTE_RESPUESTA
        CORRECTO
        ACEPTADO_CON_ERRORES
        INCORRECTO
        COMPLETADO = 10
        SIN_REGISTROS = 100

    End Enum
    Public ReadOnly Property DescripcionEstadoVerifactu As String
        Get
            ' An Estado value outside the enum prints as its number.
            Return Me.EstadoVerifactu.ToString.Replace("_", " ")
        End Get
    End Property

    Public ReadOnly Property UltimoRegistroVerifactu As registrosverifactu
        Get
            ' Returns Nothing when the invoice has no records.
            Return registrosverifactu.OrderByDescending(Function(x) x.idRegistro).FirstOrDefault
        End Get
    End Property

    Public ReadOnly Property EstadoVerifactu As EstadoVerifactuEnum
        Get

            Dim ret As EstadoVerifactuEnum
            Dim LastRegistro As registrosverifactu
            LastRegistro = UltimoRegistroVerifactu
            If LastRegistro IsNot Nothing Then
                ret = CType(LastRegistro.Estado, EstadoVerifactuEnum)
            Else
                ret = EstadoVerifactuEnum.SIN_REGISTROS
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' The derived amounts have no setters of their own to raise change notifications, so callers
    ''' invoke this after the underlying values change.
    ''' </summary>
    Public Sub RefrescaExtensiones()
        OnPropertyChanged("ImportePendiente")
        OnPropertyChanged("TotalIVA")
    End Sub

End Class

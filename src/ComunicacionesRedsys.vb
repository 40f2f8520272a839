Imports System.Text
Imports Newtonsoft.Json
Imports System.Collections.Specialized

Public Class RespuestaRedsysPOST
    Public Ds_SignatureVersion As String
    Public Ds_MerchantParameters As String
    Public Ds_Signature As String
    Public Ds_ProcessedPayMethod As String
    Public Confirmacion As ConfirmacionRedsys

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Fills the four signature fields from the posted form, then decodes Ds_MerchantParameters
    ''' into Confirmacion; that value must be present and valid Base64, or the decode throws before
    ''' Confirmacion is set.
    ''' </summary>
    Public Sub New(ByVal datosPOST As NameValueCollection)

        ' Enumerating a NameValueCollection yields its keys, so each key is compared with the
        ' exact field names and any other posted keys are ignored.
        For Each elemento In datosPOST
            If elemento = "Ds_SignatureVersion" Then Ds_SignatureVersion = datosPOST.Item(elemento)
            If elemento = "Ds_MerchantParameters" Then Ds_MerchantParameters = datosPOST.Item(elemento)
            If elemento = "Ds_Signature" Then Ds_Signature = datosPOST.Item(elemento)
            If elemento = "Ds_ProcessedPayMethod" Then Ds_ProcessedPayMethod = datosPOST.Item(elemento)
        Next

        Dim MerchantParams() = System.Convert.FromBase64String(Ds_MerchantParameters)
        Dim strMerchantParams = System.Text.Encoding.UTF8.GetString(MerchantParams)
        ' The decoded JSON text is mapped onto the public fields of ConfirmacionRedsys by name.
        Dim Confirmacion = JsonConvert.DeserializeObject(strMerchantParams, GetType(ConfirmacionRedsys))
        Me.Confirmacion = Confirmacion

    End Sub
End Class

Public Class ConfirmacionRedsys
    Public Ds_Date As String
    Public Ds_Hour As String
    ''' <summary>
    ''' Ds_Date is split on sSeparadorFecha; the day comes from the first piece, and two leading
    ''' characters of the second and third pieces are skipped to read a two-digit month and a
    ''' four-digit year, which Date then checks, throwing on non-numeric or out-of-range parts.
    ''' </summary>
    Public ReadOnly Property Ds_Date__ComoDate As Date
        Get
            Dim SeparadorFecha = sSeparadorFecha

            Dim dia = Ds_Date.Split(SeparadorFecha)(0)
            Dim mes = Ds_Date.Split(SeparadorFecha)(1).Substring(2, 2)
            Dim ano = Ds_Date.Split(SeparadorFecha)(2).Substring(2, 4)
            Dim fecha As New Date(ano, mes, dia)
            Return fecha
        End Get
    End Property
    ''' <summary>
    ''' Ds_Hour follows the same scheme: hours come from the first piece and two-digit minutes
    ''' follow two skipped characters, while seconds are always zero.
    ''' </summary>
    Public ReadOnly Property Ds_Hour__ComoTimeSpan As TimeSpan
        Get
            Dim SeparadorFecha = sSeparadorHora

            Dim hora = Ds_Hour.Split(SeparadorFecha)(0)
            Dim minutos = Ds_Hour.Split(SeparadorFecha)(1).Substring(2, 2)
            Dim fecha As New TimeSpan(hora, minutos, 0)
            Return fecha
        End Get
    End Property
    Public Ds_Amount As String
    ''' <summary>
    ''' Ds_Amount holds the amount in hundredths as text, and the string is converted implicitly
    ''' before dividing, so "1250" gives 12.5.
    ''' </summary>
    Public ReadOnly Property Ds_Amount__ComoDouble As Double
        Get
            Return Ds_Amount / 100
        End Get
    End Property

    Public Ds_Currency As String
    Public Ds_Order As String
    Public Ds_MerchantCode As String
    Public Ds_Terminal As String
    Public Ds_Response As String
    Public ReadOnly Property Ds_Response__ComoBoolean As Boolean
        Get
            Dim ret As Boolean = False

            ' UInt32.Parse throws on empty, negative or non-numeric codes; only 0 to 99 map to
            ' True, so "0000" is True and "0190" is False.
            Dim codigo = UInt32.Parse(Ds_Response)
            If codigo >= 0 AndAlso codigo <= 99 Then
                ret = True
            End If

            Return ret
        End Get
    End Property
    Public Ds_MerchantData As String
    Public Ds_SecurePayment As String
    Public ReadOnly Property Ds_SecurePayment__ComoBoolean As Boolean
        Get
            ' Only the exact text "1" is True; Nothing or any other value is False.
            If Ds_SecurePayment = "1" Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public Ds_TransactionType As String
    Public Ds_ProcessedPayMethod As String
    Public Ds_Card_Country As String

    Public Ds_AuthorisationCode As String
    Public Ds_ConsumerLanguage As String
    Public Ds_Card_Type As String
    Public ReadOnly Property Ds_Card_Type__ComoEnum As RedsysTipoTarjeta
        Get
            Dim tmpTipo = RedsysTipoTarjeta.NO_PROPORCIONADO

            ' Values other than "C" or "D", including Nothing, map to NO_PROPORCIONADO.
            If Ds_Card_Type = "C" Then
                tmpTipo = RedsysTipoTarjeta.CREDITO
            ElseIf Ds_Card_Type = "D" Then
                tmpTipo = RedsysTipoTarjeta.DEBITO
            End If

            Return tmpTipo
        End Get
    End Property

    ''' <summary>
    ''' These untyped separators are shared by the date and hour getters below and above.
    ''' </summary>
    Private sSeparadorFecha = "%2F"
    Private sSeparadorHora = "%3A"

    ''' <summary>
    ''' Combines both parses into one Date with zero seconds, and throws under the same conditions
    ''' as Ds_Date__ComoDate and Ds_Hour__ComoTimeSpan.
    ''' </summary>
    Public ReadOnly Property FechaHora As Date
        Get
            Dim SeparadorFecha = sSeparadorFecha
            Dim SeparadorHora = sSeparadorHora

            Dim dia = Ds_Date.Split(SeparadorFecha)(0)
            Dim mes = Ds_Date.Split(SeparadorFecha)(1).Substring(2, 2)
            Dim ano = Ds_Date.Split(SeparadorFecha)(2).Substring(2, 4)

            Dim hora = Ds_Hour.Split(SeparadorHora)(0)
            Dim minutos = Ds_Hour.Split(SeparadorHora)(1).Substring(2, 2)
            Dim fecha As New Date(ano, mes, dia, hora, minutos, 0)
            Return fecha
        End Get
    End Property

End Class

' Extends the ArqInter and asambleas classes with derived values for display. For ArqInter, it
' reads the related Sociedades, Colegiados, Enumeraciones and Documentos data to give a billing
' NIF, an intervention-type description, and whether this colegiado signed the latest transferred
' file. It also keeps two company fields that show the Sociedades values until they are set. Their
' setters raise OnPropertyChanged.
Partial Class ArqInter
    Public ReadOnly Property V_Colegiado_DP As V_Colegiados_DP
        Get
            ' The context comes from Utilidades for this entity. First throws if no
            ' V_Colegiados_DP row has this idColegiado.
            Dim _Ctx As BRISATRAEntities = Utilidades.obtieneContexto(Me)
            Return _Ctx.V_Colegiados_DP.First(Function(x) x.idColegiado = Me.idColegiado)
        End Get
    End Property

    ''' <summary>
    ''' True means nothing is cached yet. The first read with a Sociedades copies its value, and
    ''' later reads keep that copy even if Sociedades changes. With no Sociedades, the getter
    ''' returns "" without caching, so a later read checks again.
    ''' </summary>
    Private _RazonSocialSdadTmpEsNulo As Boolean = True
    Private _RazonSocialSdadTmp As String
    Public Property RazonSocialSdadTmp As String
        Get
            If _RazonSocialSdadTmpEsNulo Then
                If Not Me.Sociedades Is Nothing Then
                    Dim _Valor As String = Me.Sociedades.RazonSocial
                    _RazonSocialSdadTmpEsNulo = False
                    _RazonSocialSdadTmp = _Valor
                    Return _Valor
                Else : Return ""
                End If
            Else
                Return _RazonSocialSdadTmp
            End If

        End Get
        Set(ByVal value As String)
            _RazonSocialSdadTmp = value
            ' Clearing the flag lets the assigned value, even Nothing, win over Sociedades.
            _RazonSocialSdadTmpEsNulo = False

            Me.OnPropertyChanged("RazonSocialSdadTmp")

        End Set
    End Property

    ''' <summary>
    ''' The same caching rule as for the company name applies to the NIF.
    ''' </summary>
    Private _NIFSdadTmpEsNulo As Boolean = True
    Private _NIFSdadTmp As String
    Public Property NIFSdadTmp As String
        Get
            If _NIFSdadTmpEsNulo Then
                If Not Me.Sociedades Is Nothing Then
                    Dim _Valor As String = Me.Sociedades.NIF
                    _NIFSdadTmpEsNulo = False
                    _NIFSdadTmp = _Valor
                    Return _Valor
                Else
                    Return ""
                End If
            Else
                Return _NIFSdadTmp
            End If

        End Get
        Set(ByVal value As String)
            _NIFSdadTmp = value
            _NIFSdadTmpEsNulo = False

            Me.OnPropertyChanged("NIFSdadTmp")

        End Set
    End Property


    Public ReadOnly Property TipoIntervencion As String
        Get
            ' A missing Enumeraciones row gives placeholder text instead of an exception.
            If Me.Enumeraciones Is Nothing Then
                Return "* DESCONOCIDA *"
            Else
                Return Me.Enumeraciones.Descripcion
            End If
        End Get
    End Property

    Public ReadOnly Property HaFirmadoUltimoEnvio As String
        Get

            Dim VE As FicherosColegiados = Nothing

            ' Takes the most recently transferred file (FechaTraspasoAHP set) and checks that this
            ' colegiado appears there as a signer with HaFirmado. With Option Strict Off the Boolean result
            ' becomes the text "True" or "False".
            VE = (From x In Me.Documentos.FicherosColegiados
                  Where x.FechaTraspasoAHP.HasValue
                  Order By x.FechaTraspasoAHP Descending).FirstOrDefault

            ' The result is False when no file has FechaTraspasoAHP set.
            Return VE IsNot Nothing AndAlso (From y In VE.Firmantes Where y.idColegiado = Me.idColegiado And y.HaFirmado).Any

        End Get
    End Property


    Public ReadOnly Property NIFFacturacion As String
        Get
            ' The company NIF is preferred when a Sociedades exists. Otherwise the colegiado's own
            ' NIF is used.
            If Not Me.Sociedades Is Nothing Then
                Return Me.Sociedades.NIF
            Else
                Return Me.Colegiados.NIF
            End If
        End Get
    End Property

End Class

Partial Class asambleas
    Public Enum TipoAsambleaEnum
        ORDINARIA = 1
        EXTRAORDINARIA = 2
    End Enum
    Public ReadOnly Property DescripcionTipo As String
        Get
            ' A Tipo of 2 gives "EXTRAORDINARIA". A value outside the enum, such as 3, gives "3".
            Return CType(Me.Tipo, TipoAsambleaEnum).ToString()
        End Get
    End Property
End Class

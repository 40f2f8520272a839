''' <summary>
''' Copies an ArqInter record and its linked Colegiados, Enumeraciones and, when a company id is
''' set, Entidades rows into a serializable object of plain values: names, registration number, NIF,
''' the eight percentages and the intervention type.
''' </summary>
<Serializable>
Public Class DatosArquitectos
    Property idArquitecto As Integer
    Property Apellidos As String
    Property Nombre As String
    Property NumeroColegiado As String
    Property CIF As String
    Property PorcentajePBASICO As Double
    Property PorcentajePEJECUCION As Double
    Property PorcentajeDIREOBRA As Double
    Property PorcentajeDIREEJEC As Double
    Property PorcentajeESSEBSS As Double
    Property PorcentajeCOOSS As Double
    Property PorcentajePROYECTO As Double
    Property PorcentajeFUNICA As Double
    Property TipoIntervencion As String
    Property CIFSdad As String
    Property RazonSocialSdad As String

    ''' <summary>
    ''' Leaves every property at its default so an instance can be built empty and filled later.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Reads Colegiados and Enumeraciones unconditionally, so both must be loaded on the given
    ''' record.
    ''' </summary>
    Public Sub New(Arquitecto As ArqInter)
        With Arquitecto
            idArquitecto = .idArqInter
            Apellidos = .Colegiados.Apellidos
            Nombre = .Colegiados.Nombre
            NumeroColegiado = .Colegiados.NumeroColegiado
            CIF = .Colegiados.NIF
            PorcentajePBASICO = .PorcentajePBASICO
            PorcentajePEJECUCION = .PorcentajePEJECUCION
            PorcentajeDIREOBRA = .PorcentajeDIREOBRA
            PorcentajeDIREEJEC = .PorcentajeDIREEJEC
            PorcentajeESSEBSS = .PorcentajeESSEBSS
            PorcentajeCOOSS = .PorcentajeCOOSS
            PorcentajePROYECTO = .PorcentajePROYECTO
            PorcentajeFUNICA = .PorcentajeFUNICA
            TipoIntervencion = .Enumeraciones.Descripcion
            ' When idSdad has no value, Entidades is never read and CIFSdad and RazonSocialSdad
            ' stay Nothing.
            If .idSdad.HasValue Then
                CIFSdad = .Entidades.CIF
                RazonSocialSdad = .Entidades.RazonSocial
            End If
        End With

    End Sub
End Class

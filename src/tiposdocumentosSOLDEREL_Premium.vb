' Adds to the tiposdocumentosSOLDEREL partial class enums that name its stored integer codes, a
' shared list of all records loaded once, and read-only properties derived from the entity's
' fields. The description properties cast a nullable code to its enum and swap underscores for
' spaces. GrupoSubgrupoCostesVisado joins the two cost-approval fields, and PideDesgloseUsos tests
' the result. UsosVisible combines PrecioFijo, GrupoTrabajo and FormaCalculo.
Imports System.Web.Script.Serialization
Imports norviVan.Utilidades

Partial Public Class tiposdocumentosSOLDEREL
    Enum ClasesDocumentoEnum
        DESCONOCIDO = 0
        COMUNICACIONES_ENCARGO = 1
        FICHA_ENCARGO = 2
        MINUTA = 3
        TRABAJO = 4
        VARIOS = 5
    End Enum

    Enum ClasesDocumentoSegunFaseEnum
        DESCONOCIDO = 0
        PROYECTO = 1
        DIRECION_OBRA = 2
        SEGURIDAD_Y_SALUD = 3
    End Enum

    Enum TipoSelladoEnum
        SELLO_1 = 1
        SELLO_1_PRIMA = 2
        SELLO_2 = 3
        SELLO_3 = 4
        OBRA_OFICIAL_CON_UN_SOLO_EJEMPLAR = 5
        SELLO_4 = 6
        SELLO_AZUL = 11
        SELLO_AZUL_VISADO_URBANISTICO_OTORGANDO = 12
        SELLO_AZUL_VISADO_URBANISTICO_DENEGANDO = 13
        SELLO_VERDE = 21
        SELLO_VERDE_VISADO_URBANISTICO_OTROGANDO = 22
        SELLO_VERDE_VISADO_URBANISTICO_DENEGANDO = 23
        SELLO_VERDE_SOMETIDO_A_APROBACION = 31
        SELLO_VERDE_SOMETIDO_A_APROBACION_CON_INFORME = 32
    End Enum

    Enum FormaCalculoEnum
        SUBGRUPO_1A = 11
        SUBGRUPO_1B = 12
        SUBGRUPO_1C = 13
        SUBGRUPO_1D = 14
        SUBGRUPO_2A = 21
        SUBGRUPO_2B = 22
        SUBGRUPO_3 = 30
        SUBGRUPO_4A = 41
        SUBGRUPO_4B = 42
        SUBGRUPO_4C = 43
    End Enum

    ''' <summary>
    ''' Shared by all instances and Nothing until the first read of ListadoTiposDocumentosSOLDEREL;
    ''' nothing shown here resets it, so later database changes are not picked up.
    ''' </summary>
    Private Shared _ListadoTiposDocumentosSOLDEREL As List(Of tiposdocumentosSOLDEREL) = Nothing

    Public Shared ReadOnly Property ListadoTiposDocumentosSOLDEREL As List(Of tiposdocumentosSOLDEREL)
        Get
            ' The first access opens a new context and loads the whole table; every later read
            ' returns that same list without querying again.
            If _ListadoTiposDocumentosSOLDEREL Is Nothing Then
                Dim ctx As BRISATRAEntities = Utilidades.NuevoContextoBRISATRA(False, Nothing, Nothing)
                _ListadoTiposDocumentosSOLDEREL = ctx.tiposdocumentosSOLDEREL.ToList
            End If

            Return _ListadoTiposDocumentosSOLDEREL
        End Get
    End Property

    Public Function ObtieneGrupoTrabajo() As Integer?
        If Grupo Is Nothing Then Return Nothing

        ' Maps the text code in Grupo to an integer work group, for example "05" gives 1 and "07"
        ' gives 11; a code not listed here, or a Nothing Grupo, gives Nothing.
        Select Case Grupo

            Case "04" ' OTRAS DIRECCIONES, INSTALACIONES Y CONTROL CALIDAD
                Return 2

            Case "05" ' INFORMES Y CERTIFICACIONES
                Return 1

            Case "07" ' ESTUDIOS PREVIOS
                Return 11

            Case "06" 'OTROS GRUPOS SOBRANTES
                Return 12

            Case "02" 'DIRECCION DE OBRA
                Return 10

            Case Else
                Return Nothing

        End Select
    End Function

    Public ReadOnly Property DescripcionClaseDocumento As String
        Get
            If ClaseDocumento IsNot Nothing Then
                ' For example, a ClaseDocumento of 2 gives "FICHA ENCARGO"; Enum.ToString returns
                ' the bare number as text for a value with no enum member.
                Return CType(ClaseDocumento, ClasesDocumentoEnum).ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionClaseDocumentoSegunFase As String
        Get
            If ClaseDocumentoSegunFase IsNot Nothing Then
                Return CType(ClaseDocumentoSegunFase, ClasesDocumentoSegunFaseEnum).ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionTipoSellado As String
        Get
            If TipoSellado IsNot Nothing Then
                Return CType(TipoSellado, TipoSelladoEnum).ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property


    Public ReadOnly Property GrupoSubgrupoCostesVisado As Integer
        Get
            ' Builds the group, a dot and the subgroup padded to two digits, and returns that text
            ' as an Integer.
            Return GrupoCostesVisado.ToString & "." & SubGrupoCostesVisado.ToString.PadLeft(2, CChar("0"))
        End Get
    End Property

    Public ReadOnly Property PideDesgloseUsos As Boolean
        Get
            Dim gc = GrupoSubgrupoCostesVisado
            ' Only these four combined codes ask for a breakdown by uses.
            Return gc = 301 OrElse gc = 303 OrElse gc = 311 OrElse gc = 313
        End Get
    End Property

    Public ReadOnly Property UsosVisible As Boolean
        Get
            ' A fixed price or work group 2 hides uses before FormaCalculo is looked at.
            If PrecioFijo IsNot Nothing OrElse GrupoTrabajo = 2 Then Return False
            ' Only SUBGRUPO_1D and SUBGRUPO_2B hide uses; any other value, including one with no
            ' enum member, falls through to True.
            Select Case CType(FormaCalculo, FormaCalculoEnum)
                Case FormaCalculoEnum.SUBGRUPO_1D
                    Return False
                Case FormaCalculoEnum.SUBGRUPO_2B
                    Return False
            End Select
            Return True
        End Get
    End Property

End Class

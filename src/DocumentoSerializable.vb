' Builds a serializable snapshot of a Documentos record. The constructor that takes a document
' copies the document's work and its related files, signers, architects, properties, collaborators
' and entities into plain lists. It also takes Desglose from the document itself. The empty
' constructor leaves every property unset for serializers to fill. FicherosDelDocumento rebuilds
' the file breakdown from the document's Estructura text and returns Nothing instead of throwing.
Imports tsl5.Extensiones
Imports tsl5.Utilidades

<Serializable()>
Public Class DocumentoSerializable
    Public Property Documento As Documentos
    Public Property Trabajo As Trabajos
    Public Property Lista_FicherosColegiados As List(Of FicherosColegiados)
    Public Property Lista_FicherosColegio As List(Of FicherosColegio)
    Public Property Lista_Firmantes As List(Of Firmantes)
    Public Property Lista_ArqInter As List(Of ArqInter)
    Public Property Lista_Propiedades As List(Of Propiedades)
    Public Property Lista_Colaboradores As List(Of Colaboradores)
    Public Property Lista_Entidades As List(Of Entidades)
    Public Property Desglose As List(Of FicheroDocumento)

    Sub New(Documento As Documentos)
        Me.Documento = Documento
        Me.Trabajo = Documento.Trabajos
        Me.Lista_FicherosColegiados = Documento.FicherosColegiados.ToList
        Me.Lista_FicherosColegio = Documento.FicherosColegio.ToList
        ' Signers hang off each colegiado file, so they are flattened into one list across all of
        ' those files.
        Me.Lista_Firmantes = Documento.FicherosColegiados.SelectMany(Function(x) x.Firmantes).ToList
        Me.Lista_ArqInter = Documento.ArqInter.ToList
        Me.Lista_Propiedades = Documento.Propiedades.ToList
        Me.Lista_Colaboradores = Documento.Colaboradores.ToList
        Dim Lista_EntidadesPropiedades As List(Of Entidades) = Documento.Propiedades.Select(Function(x) x.Entidades).ToList
        Dim Lista_EntidadesColaboradores As List(Of Entidades) = Documento.Colaboradores.Select(Function(x) x.Entidades).ToList
        ' Union drops duplicates by the type's default equality, so an entity linked both as a
        ' property and as a collaborator is listed once.
        Dim ListaEntidadesTodos As IEnumerable(Of Entidades) = Lista_EntidadesPropiedades.Union(Lista_EntidadesColaboradores)
        Me.Lista_Entidades = ListaEntidadesTodos.ToList
        Me.Desglose = Documento.FicherosDelDocumento
    End Sub

    ''' <summary>
    ''' Leaves every property Nothing, for code that creates the object before filling it.
    ''' </summary>
    Sub New()

    End Sub

    Public Function FicherosDelDocumento() As List(Of FicheroDocumento)
        ' Nothing is returned when there is no document, when Estructura passed through
        ' NothingAVacio is empty, or when deserializing fails.
        If Documento IsNot Nothing AndAlso Documento.Estructura.NothingAVacio <> "" Then
            Try
                Return deserializar(Documento.Estructura, GetType(List(Of FicheroDocumento)))
            Catch ex As Exception
                Return Nothing
            End Try
        Else
            Return Nothing
        End If
    End Function
End Class

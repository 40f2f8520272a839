' Entity Framework entity for the BRISATRAModel type preciosreferencia: a coded reference price
' with a description, a start and optional end date, a coefficient, a price, a group flag and an
' optional parent. The self-association FK_preciosreferencia_preciosreferencia builds a tree, with
' preciosreferencia2 as the parent and preciosreferencia1 as the children, and GrupoInicial walks
' it up to the root. The display and year properties split Codigo on "/" and treat the text before
' it as the year. The shared AñoPrecioActual is read once from Enumeraciones and cached for every
' instance, and CodigoDescripcion strips that year from codes that carry it.
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="preciosreferencia")>
<DataContract(IsReference:=True)>
Public Class preciosreferencia
    Inherits EntityObject

    Private _idPrecio As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _FechaInicio As DateTime
    Private _FechaFin As Nullable(Of DateTime)
    Private _Coeficiente As Double
    Private _Precio As Double
    Private _idPadre As Nullable(Of Integer)
    Private _EsGrupo As Boolean
    Private _GruposPermitidos As String
    ''' <summary>
    ''' Shared by all instances and never cleared. It is filled on the first read of AñoPrecioActual
    ''' and overwritten only when EstableceAñoPrecioActual runs again.
    ''' </summary>
    Private Shared _AñoPrecioActual As String

    ''' <summary>
    ''' Sets every non-nullable scalar. FechaFin, idPadre and GruposPermitidos stay Nothing, so a
    ''' new price starts without a parent.
    ''' </summary>
    Public Shared Function Createpreciosreferencia(idPrecio As Integer, codigo As String, descripcion As String, fechaInicio As DateTime, coeficiente As Double, precio As Double, esGrupo As Boolean) As preciosreferencia
        Dim nuevoPrecio As preciosreferencia = New preciosreferencia()
        nuevoPrecio.idPrecio = idPrecio
        nuevoPrecio.Codigo = codigo
        nuevoPrecio.Descripcion = descripcion
        nuevoPrecio.FechaInicio = fechaInicio
        nuevoPrecio.Coeficiente = coeficiente
        nuevoPrecio.Precio = precio
        nuevoPrecio.EsGrupo = esGrupo
        Return nuevoPrecio
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idPrecio As Integer
        Get
            Return _idPrecio
        End Get
        Set(value As Integer)
            ' The key setter only reports a change when the value differs, so reassigning the same
            ' id to a tracked entity raises no notifications.
            If _idPrecio <> value Then
                ReportPropertyChanging("idPrecio")
                _idPrecio = StructuralObject.SetValidValue(value, "idPrecio")
                ReportPropertyChanged("idPrecio")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            ReportPropertyChanging("Codigo")
            ' The False argument marks the column as non-nullable, so SetValidValue throws a
            ' ConstraintException for Nothing instead of storing it.
            _Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            ReportPropertyChanging("Descripcion")
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaInicio As DateTime
        Get
            Return _FechaInicio
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaInicio")
            _FechaInicio = StructuralObject.SetValidValue(value, "FechaInicio")
            ReportPropertyChanged("FechaInicio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property FechaFin As Nullable(Of DateTime)
        Get
            Return _FechaFin
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaFin")
            _FechaFin = StructuralObject.SetValidValue(value, "FechaFin")
            ReportPropertyChanged("FechaFin")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Coeficiente As Double
        Get
            Return _Coeficiente
        End Get
        Set(value As Double)
            ReportPropertyChanging("Coeficiente")
            _Coeficiente = StructuralObject.SetValidValue(value, "Coeficiente")
            ReportPropertyChanged("Coeficiente")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Precio As Double
        Get
            Return _Precio
        End Get
        Set(value As Double)
            ReportPropertyChanging("Precio")
            _Precio = StructuralObject.SetValidValue(value, "Precio")
            ReportPropertyChanged("Precio")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPadre As Nullable(Of Integer)
        Get
            Return _idPadre
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPadre")
            _idPadre = StructuralObject.SetValidValue(value, "idPadre")
            ReportPropertyChanged("idPadre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property EsGrupo As Boolean
        Get
            Return _EsGrupo
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("EsGrupo")
            _EsGrupo = StructuralObject.SetValidValue(value, "EsGrupo")
            ReportPropertyChanged("EsGrupo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property GruposPermitidos As String
        Get
            Return _GruposPermitidos
        End Get
        Set(value As String)
            ReportPropertyChanging("GruposPermitidos")
            ' True allows Nothing here, matching IsNullable:=True above.
            _GruposPermitidos = StructuralObject.SetValidValue(value, True, "GruposPermitidos")
            ReportPropertyChanged("GruposPermitidos")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_desgloseusos_preciosreferencia", "desgloseusos")>
    Public Property desgloseusos As EntityCollection(Of desgloseusos)
        Get
            ' Rows of desgloseusos that point at this price through
            ' FK_desgloseusos_preciosreferencia.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of desgloseusos)("BRISATRAModel.FK_desgloseusos_preciosreferencia", "desgloseusos")
        End Get
        Set(value As EntityCollection(Of desgloseusos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of desgloseusos)("BRISATRAModel.FK_desgloseusos_preciosreferencia", "desgloseusos", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_preciosreferencia_preciosreferencia", "preciosreferencia1")>
    Public Property preciosreferencia1 As EntityCollection(Of preciosreferencia)
        Get
            ' Many end of the self-association: the prices whose parent is this one.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of preciosreferencia)("BRISATRAModel.FK_preciosreferencia_preciosreferencia", "preciosreferencia1")
        End Get
        Set(value As EntityCollection(Of preciosreferencia))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of preciosreferencia)("BRISATRAModel.FK_preciosreferencia_preciosreferencia", "preciosreferencia1", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_preciosreferencia_preciosreferencia", "preciosreferencia")>
    Public Property preciosreferencia2 As preciosreferencia
        Get
            ' The other end of the same association, with role "preciosreferencia": the parent
            ' price, or Nothing for a root or when the parent is not loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_preciosreferencia_preciosreferencia", "preciosreferencia").Value
        End Get
        Set(value As preciosreferencia)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_preciosreferencia_preciosreferencia", "preciosreferencia").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property preciosreferencia2Reference As EntityReference(Of preciosreferencia)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_preciosreferencia_preciosreferencia", "preciosreferencia")
        End Get
        Set(value As EntityReference(Of preciosreferencia))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of preciosreferencia)("BRISATRAModel.FK_preciosreferencia_preciosreferencia", "preciosreferencia", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_usosdesglosedocumentos_preciosreferencia", "usosdesglosedocumentos")>
    Public Property usosdesglosedocumentos As EntityCollection(Of usosdesglosedocumentos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of usosdesglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_preciosreferencia", "usosdesglosedocumentos")
        End Get
        Set(value As EntityCollection(Of usosdesglosedocumentos))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of usosdesglosedocumentos)("BRISATRAModel.FK_usosdesglosedocumentos_preciosreferencia", "usosdesglosedocumentos", value)
            End If
        End Set
    End Property

    Public Shared ReadOnly Property AñoPrecioActual As String
        Get
            ' In Visual Basic a Nothing string equals "", so an unset cache triggers the database
            ' read. A stored description that trims to empty would trigger the read again on every
            ' access.
            If _AñoPrecioActual = "" Then EstableceAñoPrecioActual()
            Return _AñoPrecioActual
        End Get
    End Property

    Public Shared Sub EstableceAñoPrecioActual()
        ' Opens and disposes a separate context, so the cached year does not depend on any
        ' caller's context.
        Using bd = Utilidades.NuevaConexion(False, False, Nothing)
            ' First throws when no Enumeraciones row has code VIS.AÑOACTP. Trim drops padding so
            ' that the later prefix comparison in CodigoDescripcion matches.
            _AñoPrecioActual = (From x In bd.Enumeraciones Where x.Codigo = "VIS.AÑOACTP").First.Descripcion.Trim
        End Using
    End Sub

    ReadOnly Property AnnoPrecio As String
        Get
            ' Returns the text before the first "/", e.g. "24/105" gives "24"; a code without "/"
            ' is returned whole.
            Return Codigo.Split("/")(0)
        End Get
    End Property

    ReadOnly Property GrupoInicial As preciosreferencia
        Get
            ' Starts from the parent, not from itself, so a root price yields Nothing. For C whose
            ' parent is B whose parent is A, the loop moves to A and stops there. The parent chain
            ' must end at a price without a parent for the loop to finish.
            Dim PrecioActual As preciosreferencia = preciosreferencia2
            While PrecioActual IsNot Nothing
                If PrecioActual.preciosreferencia2 IsNot Nothing Then
                    PrecioActual = PrecioActual.preciosreferencia2
                Else
                    Exit While
                End If
            End While
            Return PrecioActual
        End Get
    End Property

    ReadOnly Property CodigoDescripcionPadre As String
        Get
            If idPadre.HasValue Then
                ' Branches on idPadre but reads the navigation property, so the parent entity must
                ' be loaded whenever idPadre has a value.
                Return "" & preciosreferencia2.Codigo & " " & preciosreferencia2.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property DescripcionPadre As String
        Get
            If idPadre.HasValue Then
                Return preciosreferencia2.Descripcion
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property DescripcionGrupoInicial As String
        Get
            ' Each mention of GrupoInicial walks the parent chain again, so a non-root price
            ' climbs it twice.
            Return If(GrupoInicial Is Nothing, "", GrupoInicial.Descripcion)
        End Get
    End Property

    ReadOnly Property idGrupoInicial As Integer
        Get
            ' A root falls back to its own idPrecio, so a root and every price below it report the
            ' same group id.
            Return If(GrupoInicial Is Nothing, idPrecio, GrupoInicial.idPrecio)
        End Get
    End Property

    ReadOnly Property CodigoDescripcion As String
        Get
            Dim CodigoSinElAño = Codigo
            ' Example: with AñoPrecioActual "24", code "24/105" shows as "105", while "23/105"
            ' keeps its year because only the current year is stripped.
            Dim AñoPrecioActualString = AñoPrecioActual & "/"
            If CodigoSinElAño.StartsWith(AñoPrecioActualString) Then
                CodigoSinElAño = CodigoSinElAño.Substring(AñoPrecioActualString.Length)
            End If

            If idPadre.HasValue Then
                ' With a parent the text reads "105 - ParentDescription. Description"; without one
                ' it reads "105 - Description".
                Return "" & CodigoSinElAño & " - " & DescripcionPadre & ". " & Descripcion
            Else
                Return CodigoSinElAño & " - " & Descripcion
            End If
        End Get
    End Property

    ReadOnly Property SubCodigoDescripcion As String
        Get
            If idPadre.HasValue Then
                ' Unlike CodigoDescripcion, this always strips the year and appends it instead:
                ' "24/105" gives "105 - Description (Año 24)". Index 1 needs a "/" in Codigo;
                ' without one Split yields a single element and the access throws.
                Return "" & Codigo.Split("/")(1) & " - " & DescripcionPadre & ". " & Descripcion & " (Año " & Codigo.Split("/")(0) & ")"
            Else
                Return Codigo.Split("/")(1) & " - " & Descripcion & " (Año " & Codigo.Split("/")(0) & ")"
            End If
        End Get
    End Property

    ReadOnly Property Anno As String
        Get
            ' Example: the prefix "B24" keeps the digits "24", so one position was added. 24
            ' becomes 2024, and then as many leading characters of the prefix as positions were
            ' added, here "B", are appended, giving "2024B".
            Dim AnnoCalculado As String
            Try


                ' Extraer sólo la parte numérica usando una expresión regular
                Dim SoloNumeros As String = System.Text.RegularExpressions.Regex.Replace(Codigo.Split("/")(0), "\D", "")

                ' Calcular el número de posiciones añadidas
                Dim posicionesAñadidas As Integer = Codigo.Split("/")(0).Length - SoloNumeros.Length

                ' Convertir a entero
                Dim numero As Integer = Integer.Parse(SoloNumeros)

                ' Convertir el entero de 2 dígitos en entero de 4 dígitos
                'ajustando de 1900-1976 y de 2000-2076
                If numero > 76 Then
                    ' Values above 76 map to 1977-1999 and values 0-76 map to 2000-2076; for
                    ' example 85 gives 1985 and 76 gives 2076.
                    numero = 1900 + numero
                Else
                    numero = 2000 + numero
                End If
                AnnoCalculado = numero.ToString
                If posicionesAñadidas <> 0 Then
                    AnnoCalculado += Codigo.Split("/")(0).Substring(0, posicionesAñadidas)
                End If
            Catch ex As Exception
                ' Any failure only writes to the debug output. One example is a prefix with no
                ' digits, which makes Integer.Parse fail on an empty string. AnnoCalculado then
                ' stays Nothing, and that is what is returned.
                Debug.WriteLine("aqui")
            End Try
            Return AnnoCalculado
        End Get
    End Property


End Class

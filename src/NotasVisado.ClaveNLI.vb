' Maps the NotasVisado entity of BRISATRAModel onto an Entity Framework EntityObject whose key is
' the integer NLI. The other four properties, three strings and a nullable date, all accept
' Nothing. Each setter runs the same sequence: the partial Changing hook gets the proposed value,
' then ReportPropertyChanging, the field write, ReportPropertyChanged and the partial Changed
' hook. The change tracker depends on that bracketing. CreateNotasVisado fills only the key.
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization

'''<summary>
''' There are no comments for NotasVisado in the schema.
'''</summary>
<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="NotasVisado")>
<Serializable()>
<DataContractAttribute(IsReference:=True)>
Partial Public Class NotasVisado
    Inherits EntityObject
#Region "Factory Method"

    '''<summary>
    ''' Create a new NotasVisado object.
    '''</summary>
    '''<param name="nLI">Initial value of the NLI property.</param>
    Public Shared Function CreateNotasVisado(nLI As Int32) As NotasVisado
        ' Only the key is set here, so the other properties stay Nothing until assigned, which
        ' their IsNullable:=True mapping permits.
        Dim nuevaNota As New NotasVisado()
        nuevaNota.NLI = nLI
        Return nuevaNota
    End Function

#End Region
#Region "Primitive Properties"

    '''<summary>
    ''' There are no comments for Property NLI in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMemberAttribute()>
    Public Property NLI() As Int32
        Get
            Return _NLI
        End Get
        Set(value As Int32)
            ' The equality guard means reassigning the same key raises no hooks or notifications.
            ' The string and date setters have no such guard and report a change on every
            ' assignment, even with an equal value.
            If (_NLI <> value) Then
                OnNLIChanging(value)
                ' The Changing/Changed pair must wrap the field write so EntityObject's change
                ' tracking sees the old value before it is replaced.
                ReportPropertyChanging("NLI")
                _NLI = StructuralObject.SetValidValue(value)
                ReportPropertyChanged("NLI")
                OnNLIChanged()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the key; it holds 0 until a value is assigned.
    ''' </summary>
    Private _NLI As Int32
    Partial Private Sub OnNLIChanging(value As Int32)
    End Sub
    Partial Private Sub OnNLIChanged()
    End Sub

    '''<summary>
    ''' There are no comments for Property Numero_Proyecto in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Numero_Proyecto() As String
        Get
            Return _Numero_Proyecto
        End Get
        Set(value As String)
            ' Partial methods with no implementing body are removed at compile time, so these hook
            ' calls cost nothing unless another part of the class supplies them.
            OnNumero_ProyectoChanging(value)
            ReportPropertyChanging("Numero_Proyecto")
            ' The True argument marks the value as nullable, so Nothing is stored as is; passing
            ' False would make SetValidValue throw a ConstraintException on Nothing.
            _Numero_Proyecto = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Numero_Proyecto")
            OnNumero_ProyectoChanged()
        End Set
    End Property
    Private _Numero_Proyecto As String
    Partial Private Sub OnNumero_ProyectoChanging(value As String)
    End Sub
    Partial Private Sub OnNumero_ProyectoChanged()
    End Sub

    '''<summary>
    ''' There are no comments for Property Numero_Proyecto_Documento in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Numero_Proyecto_Documento() As String
        Get
            Return _Numero_Proyecto_Documento
        End Get
        Set(value As String)
            OnNumero_Proyecto_DocumentoChanging(value)
            ReportPropertyChanging("Numero_Proyecto_Documento")
            ' Same nullable string handling as Numero_Proyecto: Nothing is accepted and stored
            ' unchanged.
            _Numero_Proyecto_Documento = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Numero_Proyecto_Documento")
            OnNumero_Proyecto_DocumentoChanged()
        End Set
    End Property
    Private _Numero_Proyecto_Documento As String
    Partial Private Sub OnNumero_Proyecto_DocumentoChanging(value As String)
    End Sub
    Partial Private Sub OnNumero_Proyecto_DocumentoChanged()
    End Sub

    '''<summary>
    ''' There are no comments for Property Fichero_Nota_Visado in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fichero_Nota_Visado() As String
        Get
            Return _Fichero_Nota_Visado
        End Get
        Set(value As String)
            OnFichero_Nota_VisadoChanging(value)
            ReportPropertyChanging("Fichero_Nota_Visado")
            ' Nullable string as well, so clearing the file field by assigning Nothing passes
            ' validation.
            _Fichero_Nota_Visado = StructuralObject.SetValidValue(value, True)
            ReportPropertyChanged("Fichero_Nota_Visado")
            OnFichero_Nota_VisadoChanged()
        End Set
    End Property
    Private _Fichero_Nota_Visado As String
    Partial Private Sub OnFichero_Nota_VisadoChanging(value As String)
    End Sub
    Partial Private Sub OnFichero_Nota_VisadoChanged()
    End Sub

    '''<summary>
    ''' There are no comments for Property Fecha_Recepcion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMemberAttribute()>
    Public Property Fecha_Recepcion() As Nullable(Of DateTime)
        Get
            Return _Fecha_Recepcion
        End Get
        Set(value As Nullable(Of DateTime))
            OnFecha_RecepcionChanging(value)
            ReportPropertyChanging("Fecha_Recepcion")
            ' The Nullable(Of DateTime) overload passes the value through, so Nothing clears the
            ' reception date without raising an error.
            _Fecha_Recepcion = StructuralObject.SetValidValue(value)
            ReportPropertyChanged("Fecha_Recepcion")
            OnFecha_RecepcionChanged()
        End Set
    End Property
    Private _Fecha_Recepcion As Nullable(Of DateTime)
    Partial Private Sub OnFecha_RecepcionChanging(value As Nullable(Of DateTime))
    End Sub
    Partial Private Sub OnFecha_RecepcionChanged()
    End Sub

#End Region

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_direccion2"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_hp_sociedades_direccion2
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear nuevo objeto v_hp_sociedades_direccion2.
    '''</summary>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    Public Shared Function Createv_hp_sociedades_direccion2(ByVal idSociedad As Integer) As v_hp_sociedades_direccion2
        Dim v_hp_sociedades_direccion2 As New v_hp_sociedades_direccion2()
        v_hp_sociedades_direccion2.idSociedad = idSociedad
        Return v_hp_sociedades_direccion2
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TipoDomicilio2() As String
        Get
            Return Me._TipoDomicilio2
        End Get
        Set
            Me.ReportPropertyChanging("TipoDomicilio2")
            Me._TipoDomicilio2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoDomicilio2")
            Me.ReportPropertyChanged("TipoDomicilio2")
        End Set
    End Property
    Private _TipoDomicilio2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Domicilio2() As String
        Get
            Return Me._Domicilio2
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio2")
            Me._Domicilio2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Domicilio2")
            Me.ReportPropertyChanged("Domicilio2")
        End Set
    End Property
    Private _Domicilio2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CodigoPostal2() As String
        Get
            Return Me._CodigoPostal2
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal2")
            Me._CodigoPostal2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPostal2")
            Me.ReportPropertyChanged("CodigoPostal2")
        End Set
    End Property
    Private _CodigoPostal2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Provincia2() As String
        Get
            Return Me._Provincia2
        End Get
        Set
            Me.ReportPropertyChanging("Provincia2")
            Me._Provincia2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Provincia2")
            Me.ReportPropertyChanged("Provincia2")
        End Set
    End Property
    Private _Provincia2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Poblacion2() As String
        Get
            Return Me._Poblacion2
        End Get
        Set
            Me.ReportPropertyChanging("Poblacion2")
            Me._Poblacion2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Poblacion2")
            Me.ReportPropertyChanged("Poblacion2")
        End Set
    End Property
    Private _Poblacion2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Nacion2() As String
        Get
            Return Me._Nacion2
        End Get
        Set
            Me.ReportPropertyChanging("Nacion2")
            Me._Nacion2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nacion2")
            Me.ReportPropertyChanged("Nacion2")
        End Set
    End Property
    Private _Nacion2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono12() As String
        Get
            Return Me._Telefono12
        End Get
        Set
            Me.ReportPropertyChanging("Telefono12")
            Me._Telefono12 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono12")
            Me.ReportPropertyChanged("Telefono12")
        End Set
    End Property
    Private _Telefono12 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono22() As String
        Get
            Return Me._Telefono22
        End Get
        Set
            Me.ReportPropertyChanging("Telefono22")
            Me._Telefono22 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono22")
            Me.ReportPropertyChanged("Telefono22")
        End Set
    End Property
    Private _Telefono22 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Email2() As String
        Get
            Return Me._Email2
        End Get
        Set
            Me.ReportPropertyChanging("Email2")
            Me._Email2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Email2")
            Me.ReportPropertyChanged("Email2")
        End Set
    End Property
    Private _Email2 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TipoDireccion2() As String
        Get
            Return Me._TipoDireccion2
        End Get
        Set
            Me.ReportPropertyChanging("TipoDireccion2")
            Me._TipoDireccion2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoDireccion2")
            Me.ReportPropertyChanged("TipoDireccion2")
        End Set
    End Property
    Private _TipoDireccion2 As String

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_direccion3"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_hp_sociedades_direccion3
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear nuevo objeto v_hp_sociedades_direccion3.
    '''</summary>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    Public Shared Function Createv_hp_sociedades_direccion3(ByVal idSociedad As Integer) As v_hp_sociedades_direccion3
        Dim v_hp_sociedades_direccion3 As New v_hp_sociedades_direccion3()
        v_hp_sociedades_direccion3.idSociedad = idSociedad
        Return v_hp_sociedades_direccion3
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TipoDomicilio3() As String
        Get
            Return Me._TipoDomicilio3
        End Get
        Set
            Me.ReportPropertyChanging("TipoDomicilio3")
            Me._TipoDomicilio3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoDomicilio3")
            Me.ReportPropertyChanged("TipoDomicilio3")
        End Set
    End Property
    Private _TipoDomicilio3 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Domicilio3() As String
        Get
            Return Me._Domicilio3
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio3")
            Me._Domicilio3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Domicilio3")
            Me.ReportPropertyChanged("Domicilio3")
        End Set
    End Property
    Private _Domicilio3 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CodigoPostal3() As String
        Get
            Return Me._CodigoPostal3
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal3")
            Me._CodigoPostal3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPostal3")
            Me.ReportPropertyChanged("CodigoPostal3")
        End Set
    End Property
    Private _CodigoPostal3 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Provincia3() As String
        Get
            Return Me._Provincia3
        End Get
        Set
            Me.ReportPropertyChanging("Provincia3")
            Me._Provincia3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Provincia3")
            Me.ReportPropertyChanged("Provincia3")
        End Set
    End Property
    Private _Provincia3 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Poblacion3() As String
        Get
            Return Me._Poblacion3
        End Get
        Set
            Me.ReportPropertyChanging("Poblacion3")
            Me._Poblacion3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Poblacion3")
            Me.ReportPropertyChanged("Poblacion3")
        End Set
    End Property
    Private _Poblacion3 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Nacion3() As String
        Get
            Return Me._Nacion3
        End Get
        Set
            Me.ReportPropertyChanging("Nacion3")
            Me._Nacion3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nacion3")
            Me.ReportPropertyChanged("Nacion3")
        End Set
    End Property
    Private _Nacion3 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono13() As String
        Get
            Return Me._Telefono13
        End Get
        Set
            Me.ReportPropertyChanging("Telefono13")
            Me._Telefono13 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono13")
            Me.ReportPropertyChanged("Telefono13")
        End Set
    End Property
    Private _Telefono13 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono23() As String
        Get
            Return Me._Telefono23
        End Get
        Set
            Me.ReportPropertyChanging("Telefono23")
            Me._Telefono23 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono23")
            Me.ReportPropertyChanged("Telefono23")
        End Set
    End Property
    Private _Telefono23 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Email3() As String
        Get
            Return Me._Email3
        End Get
        Set
            Me.ReportPropertyChanging("Email3")
            Me._Email3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Email3")
            Me.ReportPropertyChanged("Email3")
        End Set
    End Property
    Private _Email3 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TipoDireccion3() As String
        Get
            Return Me._TipoDireccion3
        End Get
        Set
            Me.ReportPropertyChanging("TipoDireccion3")
            Me._TipoDireccion3 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoDireccion3")
            Me.ReportPropertyChanged("TipoDireccion3")
        End Set
    End Property
    Private _TipoDireccion3 As String

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_direccion4"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_hp_sociedades_direccion4
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear nuevo objeto v_hp_sociedades_direccion4.
    '''</summary>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    Public Shared Function Createv_hp_sociedades_direccion4(ByVal idSociedad As Integer) As v_hp_sociedades_direccion4
        Dim v_hp_sociedades_direccion4 As New v_hp_sociedades_direccion4()
        v_hp_sociedades_direccion4.idSociedad = idSociedad
        Return v_hp_sociedades_direccion4
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TipoDomicilio4() As String
        Get
            Return Me._TipoDomicilio4
        End Get
        Set
            Me.ReportPropertyChanging("TipoDomicilio4")
            Me._TipoDomicilio4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoDomicilio4")
            Me.ReportPropertyChanged("TipoDomicilio4")
        End Set
    End Property
    Private _TipoDomicilio4 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Domicilio4() As String
        Get
            Return Me._Domicilio4
        End Get
        Set
            Me.ReportPropertyChanging("Domicilio4")
            Me._Domicilio4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Domicilio4")
            Me.ReportPropertyChanged("Domicilio4")
        End Set
    End Property
    Private _Domicilio4 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property CodigoPostal4() As String
        Get
            Return Me._CodigoPostal4
        End Get
        Set
            Me.ReportPropertyChanging("CodigoPostal4")
            Me._CodigoPostal4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "CodigoPostal4")
            Me.ReportPropertyChanged("CodigoPostal4")
        End Set
    End Property
    Private _CodigoPostal4 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Provincia4() As String
        Get
            Return Me._Provincia4
        End Get
        Set
            Me.ReportPropertyChanging("Provincia4")
            Me._Provincia4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Provincia4")
            Me.ReportPropertyChanged("Provincia4")
        End Set
    End Property
    Private _Provincia4 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Poblacion4() As String
        Get
            Return Me._Poblacion4
        End Get
        Set
            Me.ReportPropertyChanging("Poblacion4")
            Me._Poblacion4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Poblacion4")
            Me.ReportPropertyChanged("Poblacion4")
        End Set
    End Property
    Private _Poblacion4 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Nacion4() As String
        Get
            Return Me._Nacion4
        End Get
        Set
            Me.ReportPropertyChanging("Nacion4")
            Me._Nacion4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Nacion4")
            Me.ReportPropertyChanged("Nacion4")
        End Set
    End Property
    Private _Nacion4 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono14() As String
        Get
            Return Me._Telefono14
        End Get
        Set
            Me.ReportPropertyChanging("Telefono14")
            Me._Telefono14 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono14")
            Me.ReportPropertyChanged("Telefono14")
        End Set
    End Property
    Private _Telefono14 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Telefono24() As String
        Get
            Return Me._Telefono24
        End Get
        Set
            Me.ReportPropertyChanging("Telefono24")
            Me._Telefono24 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Telefono24")
            Me.ReportPropertyChanged("Telefono24")
        End Set
    End Property
    Private _Telefono24 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Email4() As String
        Get
            Return Me._Email4
        End Get
        Set
            Me.ReportPropertyChanging("Email4")
            Me._Email4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "Email4")
            Me.ReportPropertyChanged("Email4")
        End Set
    End Property
    Private _Email4 As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TipoDireccion4() As String
        Get
            Return Me._TipoDireccion4
        End Get
        Set
            Me.ReportPropertyChanging("TipoDireccion4")
            Me._TipoDireccion4 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TipoDireccion4")
            Me.ReportPropertyChanged("TipoDireccion4")
        End Set
    End Property
    Private _TipoDireccion4 As String

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_escriturapublica1"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_hp_sociedades_escriturapublica1
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear nuevo objeto v_hp_sociedades_escriturapublica1.
    '''</summary>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    Public Shared Function Createv_hp_sociedades_escriturapublica1(ByVal idSociedad As Integer) As v_hp_sociedades_escriturapublica1
        Dim v_hp_sociedades_escriturapublica1 As New v_hp_sociedades_escriturapublica1()
        v_hp_sociedades_escriturapublica1.idSociedad = idSociedad
        Return v_hp_sociedades_escriturapublica1
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EscrituraPublica1() As String
        Get
            Return Me._EscrituraPublica1
        End Get
        Set
            Me.ReportPropertyChanging("EscrituraPublica1")
            Me._EscrituraPublica1 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "EscrituraPublica1")
            Me.ReportPropertyChanged("EscrituraPublica1")
        End Set
    End Property
    Private _EscrituraPublica1 As String

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_escriturapublica2"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_hp_sociedades_escriturapublica2
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear nuevo objeto v_hp_sociedades_escriturapublica2.
    '''</summary>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    Public Shared Function Createv_hp_sociedades_escriturapublica2(ByVal idSociedad As Integer) As v_hp_sociedades_escriturapublica2
        Dim v_hp_sociedades_escriturapublica2 As New v_hp_sociedades_escriturapublica2()
        v_hp_sociedades_escriturapublica2.idSociedad = idSociedad
        Return v_hp_sociedades_escriturapublica2
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property EscrituraPublica2() As String
        Get
            Return Me._EscrituraPublica2
        End Get
        Set
            Me.ReportPropertyChanging("EscrituraPublica2")
            Me._EscrituraPublica2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "EscrituraPublica2")
            Me.ReportPropertyChanged("EscrituraPublica2")
        End Set
    End Property
    Private _EscrituraPublica2 As String

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_TranscripcionDelObjetoSocial1"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_hp_sociedades_TranscripcionDelObjetoSocial1
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear nuevo objeto v_hp_sociedades_TranscripcionDelObjetoSocial1.
    '''</summary>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    Public Shared Function Createv_hp_sociedades_TranscripcionDelObjetoSocial1(ByVal idSociedad As Integer) As v_hp_sociedades_TranscripcionDelObjetoSocial1
        Dim v_hp_sociedades_TranscripcionDelObjetoSocial1 As New v_hp_sociedades_TranscripcionDelObjetoSocial1()
        v_hp_sociedades_TranscripcionDelObjetoSocial1.idSociedad = idSociedad
        Return v_hp_sociedades_TranscripcionDelObjetoSocial1
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TranscripcionDelObjetoSocial1() As String
        Get
            Return Me._TranscripcionDelObjetoSocial1
        End Get
        Set
            Me.ReportPropertyChanging("TranscripcionDelObjetoSocial1")
            Me._TranscripcionDelObjetoSocial1 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TranscripcionDelObjetoSocial1")
            Me.ReportPropertyChanged("TranscripcionDelObjetoSocial1")
        End Set
    End Property
    Private _TranscripcionDelObjetoSocial1 As String

End Class

<System.Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="v_hp_sociedades_TranscripcionDelObjetoSocial2"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Partial Public Class v_hp_sociedades_TranscripcionDelObjetoSocial2
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    '''<summary>
    '''Crear nuevo objeto v_hp_sociedades_TranscripcionDelObjetoSocial2.
    '''</summary>
    '''<param name="idSociedad">Valor inicial de la propiedad idSociedad.</param>
    Public Shared Function Createv_hp_sociedades_TranscripcionDelObjetoSocial2(ByVal idSociedad As Integer) As v_hp_sociedades_TranscripcionDelObjetoSocial2
        Dim v_hp_sociedades_TranscripcionDelObjetoSocial2 As New v_hp_sociedades_TranscripcionDelObjetoSocial2()
        v_hp_sociedades_TranscripcionDelObjetoSocial2.idSociedad = idSociedad
        Return v_hp_sociedades_TranscripcionDelObjetoSocial2
    End Function

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idSociedad() As Integer
        Get
            Return Me._idSociedad
        End Get
        Set
            If (Me._idSociedad <> value) Then
                Me.ReportPropertyChanging("idSociedad")
                Me._idSociedad = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idSociedad")
                Me.ReportPropertyChanged("idSociedad")
            End If
        End Set
    End Property
    Private _idSociedad As Integer

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me._NIF
        End Get
        Set
            Me.ReportPropertyChanging("NIF")
            Me._NIF = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "NIF")
            Me.ReportPropertyChanged("NIF")
        End Set
    End Property
    Private _NIF As String

    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property TranscripcionDelObjetoSocial2() As String
        Get
            Return Me._TranscripcionDelObjetoSocial2
        End Get
        Set
            Me.ReportPropertyChanging("TranscripcionDelObjetoSocial2")
            Me._TranscripcionDelObjetoSocial2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, true, "TranscripcionDelObjetoSocial2")
            Me.ReportPropertyChanged("TranscripcionDelObjetoSocial2")
        End Set
    End Property
    Private _TranscripcionDelObjetoSocial2 As String

End Class

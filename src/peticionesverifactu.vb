' Holds one peticionesverifactu row: a required Peticion byte array with its FechaHoraPeticion, an
' optional Respuesta byte array with its FechaHoraRespuesta, an optional CSV string, an integer
' Estado, and the collection of registrosverifactu rows linked to it. It follows the same Entity
' Framework pattern as the other entities, with ReportPropertyChanging and ReportPropertyChanged
' around each scalar write and a RelationshipManager-backed navigation collection. Unlike the
' other factories, Createpeticionesverifactu takes every non-nullable value, and DescripcionEstado
' turns the numeric Estado into readable text through the nested EstadoEnum.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization


<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="peticionesverifactu")>  _
<Serializable(),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class peticionesverifactu
    Inherits EntityObject
    
    #Region "Factory Method"
    
    '''<summary>
    '''  Crear un nuevo objeto peticionesverifactu.
    '''</summary>
    '''<param name="idPeticion">Valor inicial de la propiedad idPeticion.</param>
    '''<param name="peticion">Valor inicial de la propiedad Peticion.</param>
    '''<param name="fechaHoraPeticion">Valor inicial de la propiedad FechaHoraPeticion.</param>
    '''<param name="estado">Valor inicial de la propiedad Estado.</param>
    Public Shared Function Createpeticionesverifactu(ByVal idPeticion As Integer, ByVal peticion() As Byte, ByVal fechaHoraPeticion As Date, ByVal estado As Integer) As peticionesverifactu
        ' Each assignment runs through its property setter, so Peticion passes SetValidValue with
        ' its non-nullable flag; FechaHoraRespuesta, Respuesta and CSV stay Nothing.
        Dim nuevaPeticion As peticionesverifactu = New peticionesverifactu()
        nuevaPeticion.idPeticion = idPeticion
        nuevaPeticion.Peticion = peticion
        nuevaPeticion.FechaHoraPeticion = fechaHoraPeticion
        nuevaPeticion.Estado = estado
        Return nuevaPeticion
    End Function
    #End Region
    #Region "Propiedades primitivas"
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idPeticion() As Integer
        Get
            Return Me._idPeticion
        End Get
        Set
            If (Me._idPeticion <> value) Then
                Me.ReportPropertyChanging("idPeticion")
                Me._idPeticion = StructuralObject.SetValidValue(value, "idPeticion")
                Me.ReportPropertyChanged("idPeticion")
            End If
        End Set
    End Property
    Private _idPeticion As Integer
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Peticion() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Peticion)
        End Get
        Set
            Me.ReportPropertyChanging("Peticion")
            ' The False argument marks Peticion as non-nullable for SetValidValue, matching
            ' IsNullable:=false in the attribute; Respuesta below passes True instead.
            Me._Peticion = StructuralObject.SetValidValue(value, false, "Peticion")
            Me.ReportPropertyChanged("Peticion")
        End Set
    End Property
    Private _Peticion() As Byte
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property FechaHoraPeticion() As Date
        Get
            Return Me._FechaHoraPeticion
        End Get
        Set
            Me.ReportPropertyChanging("FechaHoraPeticion")
            ' FechaHoraPeticion is a plain Date, so it can never be Nothing; it holds the Date
            ' default until assigned.
            Me._FechaHoraPeticion = StructuralObject.SetValidValue(value, "FechaHoraPeticion")
            Me.ReportPropertyChanged("FechaHoraPeticion")
        End Set
    End Property
    Private _FechaHoraPeticion As Date
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property FechaHoraRespuesta() As Nullable(Of Date)
        Get
            Return Me._FechaHoraRespuesta
        End Get
        Set
            Me.ReportPropertyChanging("FechaHoraRespuesta")
            Me._FechaHoraRespuesta = StructuralObject.SetValidValue(value, "FechaHoraRespuesta")
            Me.ReportPropertyChanged("FechaHoraRespuesta")
        End Set
    End Property
    Private _FechaHoraRespuesta As Nullable(Of Date)
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property Respuesta() As Byte()
        Get
            Return StructuralObject.GetValidValue(Me._Respuesta)
        End Get
        Set
            Me.ReportPropertyChanging("Respuesta")
            Me._Respuesta = StructuralObject.SetValidValue(value, true, "Respuesta")
            Me.ReportPropertyChanged("Respuesta")
        End Set
    End Property
    Private _Respuesta() As Byte
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CSV() As String
        Get
            Return Me._CSV
        End Get
        Set
            Me.ReportPropertyChanging("CSV")
            ' CSV accepts Nothing, as the True argument and IsNullable:=true agree.
            Me._CSV = StructuralObject.SetValidValue(value, true, "CSV")
            Me.ReportPropertyChanged("CSV")
        End Set
    End Property
    Private _CSV As String
    
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Estado() As Integer
        Get
            Return Me._Estado
        End Get
        Set
            Me.ReportPropertyChanging("Estado")
            ' No range check: any Integer is stored, including values EstadoEnum does not name.
            Me._Estado = StructuralObject.SetValidValue(value, "Estado")
            Me.ReportPropertyChanged("Estado")
        End Set
    End Property
    Private _Estado As Integer
    #End Region
    #Region "Propiedades de navegación"
    
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_registrosverifactu_respuestaverifactu", "registrosverifactu")>  _
    Public Property registrosverifactu() As EntityCollection(Of registrosverifactu)
        Get
            ' Returns the live EntityCollection for FK_registrosverifactu_respuestaverifactu; it
            ' is empty, not Nothing, when no related rows are loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_respuestaverifactu", "registrosverifactu")
        End Get
        Set
            ' Nothing is ignored; a non-Nothing collection is installed with
            ' InitializeRelatedCollection, such as when a serializer restores the property.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of registrosverifactu)("BRISATRAModel.FK_registrosverifactu_respuestaverifactu", "registrosverifactu", value)
            End If
        End Set
    End Property
    #End Region
    
    ''' <summary>
    ''' The numbers are the stored Estado values and are not contiguous, jumping from 2 to 10.
    ''' </summary>
    Public Enum EstadoEnum
        PENDIENTE_RESPUESTA = 0
        CORRECTO = 1
        PARCIALMENTE_CORRECTO = 2
        INCORRECTO = 10
        ENVIO_RECHAZADO_O_CON_ERRORES = 11
    End Enum
    
    Public ReadOnly Property DescripcionEstado() As String
        Get
            ' Casts Estado to EstadoEnum, takes the member name and turns underscores into spaces:
            ' Estado = 11 gives "ENVIO RECHAZADO O CON ERRORES" and 0 gives "PENDIENTE RESPUESTA".
            ' An unnamed value such as 3 has no member, so ToString returns "3".
            Return (CType(Estado,peticionesverifactu.EstadoEnum)).ToString().Replace("_", " ")
        End Get
    End Property
    
End Class

Imports System.Data.SqlClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.EntityClient
Imports System.ComponentModel

Imports System
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.Data.Entity.Core.Objects.DataClasses


'''<summary>
''' There are no comments for BRISATRAModel.Tarjetas in the schema.
'''</summary>
<Serializable(), EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="Tarjetas"), DataContract(IsReference:=True)> _
Public Class Tarjetas
    Inherits EntityObject
    #Region "Factory Method"
    
    '''<summary>
    ''' Create a new Tarjetas object.
    '''</summary>
    '''<param name="idTarjeta">Initial value of the idTarjeta property.</param>
    Public Shared Function CreateTarjetas(idTarjeta As Integer) As Tarjetas
        ' Only the key is required. Every other column is nullable, so a card can be saved with no
        ' number, no holder and no dates.
        Dim Tarjetas As New Tarjetas
        Tarjetas.idTarjeta = idTarjeta
        Return Tarjetas
    End Function

    #End Region
    #Region "Primitive Properties"
    
    '''<summary>
    ''' There are no comments for Property idTarjeta in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false), DataMemberAttribute()> _
    Public Property idTarjeta() As Integer
        Get
            Return Me._idTarjeta
        End Get
        Set
            ' The key setter follows the same rule as in talones. An unchanged idTarjeta raises
            ' nothing, while changing the key of a tracked card throws.
            If Me._idTarjeta <> Value Then
                Me.ReportPropertyChanging("idTarjeta")
                Me._idTarjeta = StructuralObject.SetValidValue(value, "idTarjeta")
                Me.ReportPropertyChanged("idTarjeta")
            End If
        End Set
    End Property
    Private _idTarjeta As Integer
    
    '''<summary>
    ''' There are no comments for Property NumeroTarjeta in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property NumeroTarjeta() As String
        Get
            Return Me._NumeroTarjeta
        End Get
        Set
            Me.ReportPropertyChanging("NumeroTarjeta")
            ' Passing true allows Nothing. The setter makes no uniqueness or format check on the
            ' card number.
            Me._NumeroTarjeta = StructuralObject.SetValidValue(value, true, "NumeroTarjeta")
            Me.ReportPropertyChanged("NumeroTarjeta")
        End Set
    End Property
    Private _NumeroTarjeta As String
    
    '''<summary>
    ''' There are no comments for Property idPersona in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property idPersona() As Global.System.Nullable(Of Integer)
        Get
            Return Me._idPersona
        End Get
        Set
            Me.ReportPropertyChanging("idPersona")
            Me._idPersona = StructuralObject.SetValidValue(value, "idPersona")
            Me.ReportPropertyChanged("idPersona")
        End Set
    End Property
    Private _idPersona As Global.System.Nullable(Of Integer)
    
    '''<summary>
    ''' There are no comments for Property EsMaestra in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property EsMaestra() As Global.System.Nullable(Of Boolean)
        Get
            ' EsMaestra has three states: True, False or Nothing. In Visual Basic, If t.EsMaestra
            ' Then treats Nothing as False. However, t.EsMaestra = False evaluates to Nothing when
            ' unset, so it does not count an unset card as non-master.
            Return Me._EsMaestra
        End Get
        Set
            Me.ReportPropertyChanging("EsMaestra")
            Me._EsMaestra = StructuralObject.SetValidValue(value, "EsMaestra")
            Me.ReportPropertyChanged("EsMaestra")
        End Set
    End Property
    Private _EsMaestra As Global.System.Nullable(Of Boolean)
    
    '''<summary>
    ''' There are no comments for Property FechaAlta in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property FechaAlta() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaAlta
        End Get
        Set
            Me.ReportPropertyChanging("FechaAlta")
            Me._FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            Me.ReportPropertyChanged("FechaAlta")
        End Set
    End Property
    Private _FechaAlta As Global.System.Nullable(Of Date)
    
    '''<summary>
    ''' There are no comments for Property FechaBaja in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true), DataMemberAttribute()> _
    Public Property FechaBaja() As Global.System.Nullable(Of Date)
        Get
            Return Me._FechaBaja
        End Get
        Set
            ' The FechaBaja and FechaAlta setters are independent, and neither compares the two
            ' dates, so this class does not enforce their order.
            Me.ReportPropertyChanging("FechaBaja")
            Me._FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            Me.ReportPropertyChanged("FechaBaja")
        End Set
    End Property
    Private _FechaBaja As Global.System.Nullable(Of Date)

    #End Region
    #Region "Navigation Properties"
    
    '''<summary>
    ''' There are no comments for Personas in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Tarjetas_Personas", "Personas")> _
    Public Property Personas() As Personas
        Get
            ' The getter yields Nothing when the card has no holder or the Personas row has not
            ' been loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Tarjetas_Personas", "Personas").Value
        End Get
        Set
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Tarjetas_Personas", "Personas").Value = value
        End Set
    End Property

    
    '''<summary>
    ''' There are no comments for Personas in the schema.
    '''</summary>
    <BrowsableAttribute(false), DataMemberAttribute()> _
    Public Property PersonasReference() As EntityReference(Of Personas)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Personas)("BRISATRAModel.FK_Tarjetas_Personas", "Personas")
        End Get
        Set
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Personas)("BRISATRAModel.FK_Tarjetas_Personas", "Personas", value)
            End If
        End Set
    End Property
    
    '''<summary>
    ''' There are no comments for Picadas in the schema.
    '''</summary>
    <XmlIgnore(), SoapIgnore(), DataMemberAttribute(), EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_Picadas_Tarjetas", "Picadas")> _
    Public Property Picadas() As EntityCollection(Of Picadas)
        Get
            ' The getter always returns an EntityCollection, so a card with no Picadas yields an
            ' empty collection, never Nothing.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_Tarjetas", "Picadas")
        End Get
        Set
            ' Nothing is ignored. For an attached card, add or remove Picadas through the returned
            ' collection.
            If Not (value Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Picadas)("BRISATRAModel.FK_Picadas_Tarjetas", "Picadas", value)
            End If
        End Set
    End Property

    #End Region
End Class

' Defines an Entity Framework ObjectContext entity for one subgrupocostesvisado row. Its scalar
' properties hold a key, a group id, a code, a description, two Boolean flags and a run of
' optional Double prices and coefficients. Its navigation properties reach a parent
' gruposcostesvisado, both ends of a self-association and a collection of tiposdocumentosSOLDEREL
' rows. Every scalar setter calls ReportPropertyChanging, then StructuralObject.SetValidValue,
' then ReportPropertyChanged, so the change tracker and PropertyChanged listeners see each write.
' Navigation properties keep no fields; they read and write through the entity's
' RelationshipManager, using association and role name strings that must match the conceptual
' model exactly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data.Entity.Core.EntityClient
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Cost subgroup entity mapped to BRISATRAModel.subgrupocostesvisado. IsReference on the data
''' contract keeps object identity when serialized, so the self-association below can round-trip
''' without looping forever.
''' </summary>
<Serializable(),  _
 EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="subgrupocostesvisado"),  _
 DataContractAttribute(IsReference:=true)>  _
Public Class subgrupocostesvisado
    Inherits EntityObject
    
    ''' <summary>
    ''' Builds a new entity that belongs to no context, assigning each non-nullable scalar through
    ''' its public setter so the same validation and notifications apply as for later writes. Every
    ''' nullable price and coefficient stays Nothing, and no relationship is set. Passing Nothing
    ''' for codigo or descripcion makes SetValidValue throw, because those setters declare the
    ''' string non-nullable. The caller must add or attach the result to a context before it can be
    ''' saved.
    ''' </summary>
    Public Shared Function Createsubgrupocostesvisado(idSubgrupo As Integer, idGrupo As Integer, codigo As String, descripcion As String, requiereUsos As Boolean, requiereComplejidad As Boolean) As subgrupocostesvisado
        Dim subgrupocostesvisado As New subgrupocostesvisado()
        ' The key setter compares against the field's default of 0. An idSubgrupo of 0 therefore
        ' leaves the field at 0 and raises no notification, while 5 goes through the full notify
        ' sequence and is stored.
        subgrupocostesvisado.idSubgrupo = idSubgrupo
        subgrupocostesvisado.idGrupo = idGrupo
        subgrupocostesvisado.Codigo = codigo
        subgrupocostesvisado.Descripcion = descripcion
        subgrupocostesvisado.RequiereUsos = requiereUsos
        subgrupocostesvisado.RequiereComplejidad = requiereComplejidad
        Return subgrupocostesvisado
    End Function

    '''<summary>
    ''' There are no comments for Properties\idSubgrupo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idSubgrupo() As Integer
        Get
            Return _idSubgrupo
        End Get
        Set
            ' Only the key setter has an equality guard, so assigning the same key again raises no
            ' notifications. A real change to the key of an attached entity goes through
            ' ReportPropertyChanging, where the Entity Framework state manager rejects changes to
            ' key properties.
            If (_idSubgrupo <> Value) Then
                ReportPropertyChanging("idSubgrupo")
                ' For an Integer, SetValidValue returns the value unchanged. Its nullability check
                ' only matters in the string overload used by Codigo and Descripcion.
                _idSubgrupo = StructuralObject.SetValidValue(Value, "idSubgrupo")
                ReportPropertyChanged("idSubgrupo")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Backing field for the entity key. Both the factory and callers write it through the
    ''' property, so the change tracker sees every change.
    ''' </summary>
    Private _idSubgrupo As Integer

    '''<summary>
    ''' There are no comments for Properties\idGrupo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property idGrupo() As Integer
        Get
            Return _idGrupo
        End Get
        Set
            ' This setter has no equality check, so assigning the current value still reports the
            ' property as changing and then changed. It is a plain scalar, and nothing in this
            ' class keeps it in step with the gruposcostesvisado reference.
            ReportPropertyChanging("idGrupo")
            _idGrupo = StructuralObject.SetValidValue(Value, "idGrupo")
            ReportPropertyChanged("idGrupo")
        End Set
    End Property
    Private _idGrupo As Integer

    '''<summary>
    ''' There are no comments for Properties\Codigo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set
            ReportPropertyChanging("Codigo")
            ' The false argument marks the string as non-nullable. For Nothing, SetValidValue
            ' throws before the field changes. ReportPropertyChanging has then already fired, but
            ' ReportPropertyChanged never runs. An empty string passes the check and is stored.
            _Codigo = StructuralObject.SetValidValue(Value, false, "Codigo")
            ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String

    '''<summary>
    ''' There are no comments for Properties\Descripcion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set
            ReportPropertyChanging("Descripcion")
            ' Same non-null rule as Codigo: Nothing is rejected and the old value kept, while an
            ' empty string is stored.
            _Descripcion = StructuralObject.SetValidValue(Value, false, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String

    '''<summary>
    ''' There are no comments for Properties\PrecioFijo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioFijo() As Nullable(Of Double)
        Get
            Return _PrecioFijo
        End Get
        Set
            ' IsNullable is true, so Nothing is a valid stored value and stays distinct from 0.0.
            ' SetValidValue passes either through unchanged.
            ReportPropertyChanging("PrecioFijo")
            _PrecioFijo = StructuralObject.SetValidValue(Value, "PrecioFijo")
            ReportPropertyChanged("PrecioFijo")
        End Set
    End Property
    Private _PrecioFijo As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\RequiereUsos in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property RequiereUsos() As Boolean
        Get
            Return _RequiereUsos
        End Get
        Set
            ReportPropertyChanging("RequiereUsos")
            _RequiereUsos = StructuralObject.SetValidValue(Value, "RequiereUsos")
            ReportPropertyChanged("RequiereUsos")
        End Set
    End Property
    ''' <summary>
    ''' Boolean flags are non-nullable in both the schema attribute and the CLR type. An entity made
    ''' with New and never assigned therefore holds False here and in RequiereComplejidad.
    ''' </summary>
    Private _RequiereUsos As Boolean

    '''<summary>
    ''' There are no comments for Properties\RequiereComplejidad in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
     DataMemberAttribute()>  _
    Public Property RequiereComplejidad() As Boolean
        Get
            Return _RequiereComplejidad
        End Get
        Set
            ReportPropertyChanging("RequiereComplejidad")
            _RequiereComplejidad = StructuralObject.SetValidValue(Value, "RequiereComplejidad")
            ReportPropertyChanged("RequiereComplejidad")
        End Set
    End Property
    Private _RequiereComplejidad As Boolean

    '''<summary>
    ''' There are no comments for Properties\PrecioMinimo in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioMinimo() As Nullable(Of Double)
        Get
            ' The PrecioMinimo properties and the coefficient properties below all follow the
            ' PrecioFijo pattern. Nothing in this class checks any range or ordering between them,
            ' so a minimum lower than or unrelated to another price is stored as given.
            Return _PrecioMinimo
        End Get
        Set
            ReportPropertyChanging("PrecioMinimo")
            _PrecioMinimo = StructuralObject.SetValidValue(Value, "PrecioMinimo")
            ReportPropertyChanged("PrecioMinimo")
        End Set
    End Property
    Private _PrecioMinimo As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\PrecioMinimoDemolicion in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioMinimoDemolicion() As Nullable(Of Double)
        Get
            Return _PrecioMinimoDemolicion
        End Get
        Set
            ReportPropertyChanging("PrecioMinimoDemolicion")
            _PrecioMinimoDemolicion = StructuralObject.SetValidValue(Value, "PrecioMinimoDemolicion")
            ReportPropertyChanged("PrecioMinimoDemolicion")
        End Set
    End Property
    ''' <summary>
    ''' Each of these optional minimums is stored independently of PrecioMinimo. Setting one does
    ''' not fill or clear the others.
    ''' </summary>
    Private _PrecioMinimoDemolicion As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\PrecioMinimoReforma in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioMinimoReforma() As Nullable(Of Double)
        Get
            Return _PrecioMinimoReforma
        End Get
        Set
            ReportPropertyChanging("PrecioMinimoReforma")
            _PrecioMinimoReforma = StructuralObject.SetValidValue(Value, "PrecioMinimoReforma")
            ReportPropertyChanged("PrecioMinimoReforma")
        End Set
    End Property
    Private _PrecioMinimoReforma As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\PrecioMinimoReformado in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioMinimoReformado() As Nullable(Of Double)
        Get
            Return _PrecioMinimoReformado
        End Get
        Set
            ReportPropertyChanging("PrecioMinimoReformado")
            _PrecioMinimoReformado = StructuralObject.SetValidValue(Value, "PrecioMinimoReformado")
            ReportPropertyChanged("PrecioMinimoReformado")
        End Set
    End Property
    Private _PrecioMinimoReformado As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\CoeficienteReformaG1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CoeficienteReformaG1() As Nullable(Of Double)
        Get
            ' G1 to G3 for Reforma and for Reformado are six separate nullable columns, and
            ' nothing here combines them. A coefficient that was never set reads as Nothing. In VB
            ' arithmetic on Nullable(Of Double), PrecioMinimoReforma 100.0 multiplied by a Nothing
            ' coefficient yields Nothing, not 0.0, so callers need to test HasValue first.
            Return _CoeficienteReformaG1
        End Get
        Set
            ReportPropertyChanging("CoeficienteReformaG1")
            _CoeficienteReformaG1 = StructuralObject.SetValidValue(Value, "CoeficienteReformaG1")
            ReportPropertyChanged("CoeficienteReformaG1")
        End Set
    End Property
    Private _CoeficienteReformaG1 As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\CoeficienteReformaG2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CoeficienteReformaG2() As Nullable(Of Double)
        Get
            Return _CoeficienteReformaG2
        End Get
        Set
            ReportPropertyChanging("CoeficienteReformaG2")
            _CoeficienteReformaG2 = StructuralObject.SetValidValue(Value, "CoeficienteReformaG2")
            ReportPropertyChanged("CoeficienteReformaG2")
        End Set
    End Property
    Private _CoeficienteReformaG2 As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\CoeficienteReformaG3 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CoeficienteReformaG3() As Nullable(Of Double)
        Get
            Return _CoeficienteReformaG3
        End Get
        Set
            ReportPropertyChanging("CoeficienteReformaG3")
            _CoeficienteReformaG3 = StructuralObject.SetValidValue(Value, "CoeficienteReformaG3")
            ReportPropertyChanged("CoeficienteReformaG3")
        End Set
    End Property
    Private _CoeficienteReformaG3 As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\CoeficienteReformadoG1 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CoeficienteReformadoG1() As Nullable(Of Double)
        Get
            Return _CoeficienteReformadoG1
        End Get
        Set
            ReportPropertyChanging("CoeficienteReformadoG1")
            _CoeficienteReformadoG1 = StructuralObject.SetValidValue(Value, "CoeficienteReformadoG1")
            ReportPropertyChanged("CoeficienteReformadoG1")
        End Set
    End Property
    Private _CoeficienteReformadoG1 As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\CoeficienteReformadoG2 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CoeficienteReformadoG2() As Nullable(Of Double)
        Get
            Return _CoeficienteReformadoG2
        End Get
        Set
            ReportPropertyChanging("CoeficienteReformadoG2")
            _CoeficienteReformadoG2 = StructuralObject.SetValidValue(Value, "CoeficienteReformadoG2")
            ReportPropertyChanged("CoeficienteReformadoG2")
        End Set
    End Property
    Private _CoeficienteReformadoG2 As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\CoeficienteReformadoG3 in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property CoeficienteReformadoG3() As Nullable(Of Double)
        Get
            Return _CoeficienteReformadoG3
        End Get
        Set
            ReportPropertyChanging("CoeficienteReformadoG3")
            _CoeficienteReformadoG3 = StructuralObject.SetValidValue(Value, "CoeficienteReformadoG3")
            ReportPropertyChanged("CoeficienteReformadoG3")
        End Set
    End Property
    Private _CoeficienteReformadoG3 As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\PrecioComplejidadAlta in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioComplejidadAlta() As Nullable(Of Double)
        Get
            ' Three nullable price levels. RequiereComplejidad is stored separately, so no code
            ' here ensures these prices are filled when that flag is True.
            Return _PrecioComplejidadAlta
        End Get
        Set
            ReportPropertyChanging("PrecioComplejidadAlta")
            _PrecioComplejidadAlta = StructuralObject.SetValidValue(Value, "PrecioComplejidadAlta")
            ReportPropertyChanged("PrecioComplejidadAlta")
        End Set
    End Property
    Private _PrecioComplejidadAlta As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\PrecioComplejidadMedia in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioComplejidadMedia() As Nullable(Of Double)
        Get
            Return _PrecioComplejidadMedia
        End Get
        Set
            ReportPropertyChanging("PrecioComplejidadMedia")
            _PrecioComplejidadMedia = StructuralObject.SetValidValue(Value, "PrecioComplejidadMedia")
            ReportPropertyChanged("PrecioComplejidadMedia")
        End Set
    End Property
    Private _PrecioComplejidadMedia As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for Properties\PrecioComplejidadBaja in the schema.
    '''</summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
     DataMemberAttribute()>  _
    Public Property PrecioComplejidadBaja() As Nullable(Of Double)
        Get
            Return _PrecioComplejidadBaja
        End Get
        Set
            ReportPropertyChanging("PrecioComplejidadBaja")
            _PrecioComplejidadBaja = StructuralObject.SetValidValue(Value, "PrecioComplejidadBaja")
            ReportPropertyChanged("PrecioComplejidadBaja")
        End Set
    End Property
    ''' <summary>
    ''' Last scalar backing field. Every field above is written only through its property's notify
    ''' sequence, never directly.
    ''' </summary>
    Private _PrecioComplejidadBaja As Nullable(Of Double)

    '''<summary>
    ''' There are no comments for gruposcostesvisado in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_subgrupocostesvisado_subgrupocostesvisado", "gruposcostesvisado")>  _
    Public Property gruposcostesvisado() As gruposcostesvisado
        Get
            ' Looks up the parent through the RelationshipManager on each read instead of a field.
            ' It returns Nothing when the reference currently holds no entity, for example when
            ' the parent has not been loaded.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposcostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado", "gruposcostesvisado").Value
        End Get
        Set
            ' Assigning an entity replaces the current parent, and the relationship manager
            ' updates the inverse end on that entity. Assigning Nothing removes the relationship.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposcostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado", "gruposcostesvisado").Value = Value
        End Set
    End Property

    '''<summary>
    ''' There are no comments for gruposcostesvisado in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property gruposcostesvisadoReference() As EntityReference(Of gruposcostesvisado)
        Get
            ' Returns the EntityReference itself, which callers use to Load the parent or read its
            ' EntityKey without materializing the parent entity.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of gruposcostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado", "gruposcostesvisado")
        End Get
        Set
            ' Only a non-null reference is adopted; assigning Nothing is ignored instead of
            ' clearing the relationship. Data contract deserialization writes through this setter
            ' because of its DataMember attribute, so it installs a reference and cannot detach
            ' one.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of gruposcostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado", "gruposcostesvisado", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' There are no comments for subgrupocostesvisado1 in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado1")>  _
    Public Property subgrupocostesvisado1() As subgrupocostesvisado
        Get
            ' subgrupocostesvisado1 and subgrupocostesvisado2 read the two opposite roles of the
            ' same association, FK_subgrupocostesvisado_subgrupocostesvisado1. Both ends are
            ' single references. Once the relationship manager performs fix-up, setting this end
            ' on entity A to B makes B's other end point back at A.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado1").Value
        End Get
        Set
            ' Assigning Nothing clears this end. Assigning the entity itself would relate the row
            ' to itself, and nothing in this class prevents that.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado1").Value = Value
        End Set
    End Property

    '''<summary>
    ''' There are no comments for subgrupocostesvisado1 in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property subgrupocostesvisado1Reference() As EntityReference(Of subgrupocostesvisado)
        Get
            ' The EntityReference for the subgrupocostesvisado1 role, used for Load or EntityKey
            ' access on that end.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado1")
        End Get
        Set
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado1", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' There are no comments for subgrupocostesvisado in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado")>  _
    Public Property subgrupocostesvisado2() As subgrupocostesvisado
        Get
            ' The property name ends in 2, but the role string is subgrupocostesvisado with no
            ' suffix. Any code that reaches this end through the RelationshipManager must use that
            ' role name, not the property name.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado").Value
        End Get
        Set
            ' Writing this end changes the same association as subgrupocostesvisado1, seen from
            ' the other side.
            CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado").Value = Value
        End Set
    End Property

    '''<summary>
    ''' There are no comments for subgrupocostesvisado in the schema.
    '''</summary>
    <BrowsableAttribute(false),  _
     DataMemberAttribute()>  _
    Public Property subgrupocostesvisado2Reference() As EntityReference(Of subgrupocostesvisado)
        Get
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado")
        End Get
        Set
            ' Same rule as the other reference setters: Nothing is ignored, and only a supplied
            ' reference is installed.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of subgrupocostesvisado)("BRISATRAModel.FK_subgrupocostesvisado_subgrupocostesvisado1", "subgrupocostesvisado", value)
            End If
        End Set
    End Property

    '''<summary>
    ''' There are no comments for tiposdocumentosSOLDEREL in the schema.
    '''</summary>
    <XmlIgnoreAttribute(),  _
     SoapIgnoreAttribute(),  _
     DataMemberAttribute(),  _
     EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "tiposdocumentosSOLDEREL")>  _
    Public Property tiposdocumentosSOLDEREL() As EntityCollection(Of tiposdocumentosSOLDEREL)
        Get
            ' GetRelatedCollection returns the existing EntityCollection or creates an empty one,
            ' so this getter does not return Nothing. A collection that has not been loaded has
            ' Count 0 until Load runs or lazy loading fills it.
            Return CType(Me,IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "tiposdocumentosSOLDEREL")
        End Get
        Set
            ' The collection is replaced only for a non-null value, as happens during
            ' deserialization. To add or remove related rows, call Add and Remove on the
            ' collection the getter returns.
            If (Not (value) Is Nothing) Then
                CType(Me,IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_tiposdocumentosSOLDEREL_subgrupocostesvisado", "tiposdocumentosSOLDEREL", value)
            End If
        End Set
    End Property

End Class

Option Strict Off

'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Serializable(),  _
 System.Data.Entity.Core.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="coeficientesfases"),  _
 System.Runtime.Serialization.DataContractAttribute(IsReference:=true)>  _
Public Class coeficientesfases
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject
    
    '''<summary>
    '''There are no comments for idCoeficiente in the schema.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idCoeficiente() As Integer
        Get
            Return Me._idCoeficiente
        End Get
        Set
            ' The key setter acts only when the value actually changes. Assigning the same key
            ' again is a no-op and raises no notifications.
            If (Me._idCoeficiente <> value) Then
                ' Changing must come before the assignment and Changed after it, so the change
                ' tracker can record the old value first.
                Me.ReportPropertyChanging("idCoeficiente")
                Me._idCoeficiente = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idCoeficiente")
                Me.ReportPropertyChanged("idCoeficiente")
            End If
        End Set
    End Property
    Private _idCoeficiente As Integer
    
    '''<summary>
    '''There are no comments for idTipoDocumento in the schema.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(isnullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idTipoDocumento() As Integer
        Get
            Return Me._idTipoDocumento
        End Get
        Set
            ' Unlike the key setter, this setter raises both notifications even when the new value
            ' equals the current one.
            Me.ReportPropertyChanging("idTipoDocumento")
            Me._idTipoDocumento = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idTipoDocumento")
            Me.ReportPropertyChanged("idTipoDocumento")
        End Set
    End Property
    Private _idTipoDocumento As Integer
    
    '''<summary>
    '''There are no comments for idFase in the schema.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(isnullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property idFase() As Integer
        Get
            Return Me._idFase
        End Get
        Set
            ' This setter also notifies on every assignment, including one that repeats the
            ' current value.
            Me.ReportPropertyChanging("idFase")
            Me._idFase = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "idFase")
            Me.ReportPropertyChanged("idFase")
        End Set
    End Property
    Private _idFase As Integer
    
    '''<summary>
    '''There are no comments for Coeficiente1 in the schema.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(isnullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Coeficiente1() As Double
        Get
            Return Me._Coeficiente1
        End Get
        Set
            ' The coefficient is a non-nullable Double, so it can never be Nothing. An unset
            ' coefficient stays 0.
            Me.ReportPropertyChanging("Coeficiente1")
            Me._Coeficiente1 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Coeficiente1")
            Me.ReportPropertyChanged("Coeficiente1")
        End Set
    End Property
    Private _Coeficiente1 As Double
    
    '''<summary>
    '''There are no comments for Coeficiente2 in the schema.
    '''</summary>
    <System.Data.Entity.Core.Objects.DataClasses.EdmScalarPropertyAttribute(isnullable:=false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Coeficiente2() As Double
        Get
            Return Me._Coeficiente2
        End Get
        Set
            Me.ReportPropertyChanging("Coeficiente2")
            Me._Coeficiente2 = System.Data.Entity.Core.Objects.DataClasses.StructuralObject.SetValidValue(value, "Coeficiente2")
            Me.ReportPropertyChanged("Coeficiente2")
        End Set
    End Property
    Private _Coeficiente2 As Double
    
    '''<summary>
    '''There are no comments for Fases in the schema.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_coeficientesfases_Fases", "Fases")>  _
    Public Property Fases() As Fases
        Get
            ' The relationship and role names must match the model's association exactly. A
            ' mismatch fails only at run time, not at compile time. Value can be Nothing when the
            ' related phase is not loaded.
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Fases)("BRISATRAModel.FK_coeficientesfases_Fases", "Fases").Value
        End Get
        Set
            ' Assigning Nothing here removes the link to the phase.
            CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Fases)("BRISATRAModel.FK_coeficientesfases_Fases", "Fases").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for FasesReference in the schema.
    '''</summary>
    <System.ComponentModel.Browsable(false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property FasesReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of Fases)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Fases)("BRISATRAModel.FK_coeficientesfases_Fases", "Fases")
        End Get
        Set
            ' A Nothing assignment is silently ignored, so this setter cannot clear the link;
            ' assign Nothing to Fases instead. A non-Nothing value is passed to
            ' InitializeRelatedReference.
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Fases)("BRISATRAModel.FK_coeficientesfases_Fases", "Fases", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for tiposdocumentosSOLDEREL in the schema.
    '''</summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(),  _
     System.Xml.Serialization.SoapIgnoreAttribute(),  _
     System.Runtime.Serialization.DataMemberAttribute(),  _
     System.Data.Entity.Core.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_coeficientesfases_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")>  _
    Public Property tiposdocumentosSOLDEREL() As tiposdocumentosSOLDEREL
        Get
            ' This uses the same name-matching rule as Fases. The value can be Nothing when the
            ' related document type is not loaded.
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_coeficientesfases_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value
        End Get
        Set
            CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_coeficientesfases_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL").Value = value
        End Set
    End Property
    
    '''<summary>
    '''There are no comments for tiposdocumentosSOLDERELReference in the schema.
    '''</summary>
    <System.ComponentModel.Browsable(false),  _
     System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property tiposdocumentosSOLDERELReference() As System.Data.Entity.Core.Objects.DataClasses.EntityReference(Of tiposdocumentosSOLDEREL)
        Get
            Return CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_coeficientesfases_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL")
        End Get
        Set
            ' As with FasesReference, Nothing is ignored here, so the link is cleared through
            ' tiposdocumentosSOLDEREL.
            If (Not (value) Is Nothing) Then
                CType(Me,System.Data.Entity.Core.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of tiposdocumentosSOLDEREL)("BRISATRAModel.FK_coeficientesfases_tiposdocumentosSOLDEREL", "tiposdocumentosSOLDEREL", value)
            End If
        End Set
    End Property
    
    '''<summary>
    '''Create a new coeficientesfases object.
    '''</summary>
    '''<param name="idCoeficiente">Initial value of the idCoeficiente property.</param>
    '''<param name="idTipoDocumento">Initial value of the idTipoDocumento property.</param>
    '''<param name="idFase">Initial value of the idFase property.</param>
    '''<param name="coeficiente1">Initial value of the Coeficiente1 property.</param>
    '''<param name="coeficiente2">Initial value of the Coeficiente2 property.</param>
    Public Shared Function Createcoeficientesfases(ByVal idCoeficiente As Integer, ByVal idTipoDocumento As Integer, ByVal idFase As Integer, ByVal coeficiente1 As Double, ByVal coeficiente2 As Double) As coeficientesfases
        ' The factory sets only the five non-nullable scalars. It links neither Fases nor
        ' tiposdocumentosSOLDEREL; callers attach those separately.
        Dim coeficientesfases As coeficientesfases = New coeficientesfases()
        coeficientesfases.idCoeficiente = idCoeficiente
        coeficientesfases.idTipoDocumento = idTipoDocumento
        coeficientesfases.idFase = idFase
        coeficientesfases.Coeficiente1 = coeficiente1
        coeficientesfases.Coeficiente2 = coeficiente2
        Return coeficientesfases
    End Function
    
End Class

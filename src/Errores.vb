' Maps one row of the model's Errores entity set onto an Entity Framework EntityObject: a key, a
' required reference string, four further required values and an optional mail id. Every scalar
' setter wraps its write in ReportPropertyChanging and ReportPropertyChanged so the change tracker
' and PropertyChanged listeners see it. The related Correos entity is read and written through the
' RelationshipManager. Both navigation members use the same relationship and role names, so they
' expose one shared link.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="Errores")>
<DataContract(IsReference:=True)>
Public Class Errores
    Inherits EntityObject

    Private _idError As Integer
    Private _Referencia As String
    Private _idAplicacion As Integer
    Private _Aplicacion As Integer
    Private _TipoError As Integer
    Private _FechaDeteccion As DateTime
    ''' <summary>
    ''' Stays Nothing until assigned, since the factory below does not take a value for it.
    ''' </summary>
    Private _idCorreo As Nullable(Of Integer)

    ''' <summary>
    ''' Builds a detached entity with every non-nullable column set and leaves idCorreo as Nothing.
    ''' A Nothing referencia makes the Referencia setter throw, so no entity is returned in that
    ''' case.
    ''' </summary>
    Public Shared Function CreateErrores(idError As Integer, referencia As String, idAplicacion As Integer, aplicacion As Integer, tipoError As Integer, fechaDeteccion As DateTime) As Errores
        Dim entidad As Errores = New Errores()
        entidad.idError = idError
        entidad.Referencia = referencia
        entidad.idAplicacion = idAplicacion
        entidad.Aplicacion = aplicacion
        entidad.TipoError = tipoError
        entidad.FechaDeteccion = fechaDeteccion
        Return entidad
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idError() As Integer
        Get
            Return _idError
        End Get
        Set(value As Integer)
            ' Comparing first means that assigning the current id again reports no change to the
            ' tracker, unlike the non-key setters in this class.
            If (_idError <> value) Then
                ReportPropertyChanging("idError")
                _idError = StructuralObject.SetValidValue(value, "idError")
                ReportPropertyChanged("idError")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Referencia() As String
        Get
            Return _Referencia
        End Get
        Set(value As String)
            ' Unlike the key, this setter reports a change on every assignment, even when the
            ' value equals the current one.
            ReportPropertyChanging("Referencia")
            ' Passing False as the nullability flag makes SetValidValue throw a
            ' ConstraintException for Nothing. By then ReportPropertyChanging has already run, but
            ' the field keeps its old value.
            _Referencia = StructuralObject.SetValidValue(value, False, "Referencia")
            ReportPropertyChanged("Referencia")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idAplicacion() As Integer
        Get
            Return _idAplicacion
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idAplicacion")
            _idAplicacion = StructuralObject.SetValidValue(value, "idAplicacion")
            ReportPropertyChanged("idAplicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Aplicacion() As Integer
        Get
            Return _Aplicacion
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Aplicacion")
            _Aplicacion = StructuralObject.SetValidValue(value, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property TipoError() As Integer
        Get
            Return _TipoError
        End Get
        Set(value As Integer)
            ReportPropertyChanging("TipoError")
            _TipoError = StructuralObject.SetValidValue(value, "TipoError")
            ReportPropertyChanged("TipoError")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property FechaDeteccion() As DateTime
        Get
            Return _FechaDeteccion
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaDeteccion")
            _FechaDeteccion = StructuralObject.SetValidValue(value, "FechaDeteccion")
            ReportPropertyChanged("FechaDeteccion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idCorreo() As Nullable(Of Integer)
        Get
            Return _idCorreo
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idCorreo")
            _idCorreo = StructuralObject.SetValidValue(value, "idCorreo")
            ReportPropertyChanged("idCorreo")
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep the related entity out of XML and SOAP output. DataMember
    ''' keeps it in data-contract output, where IsReference on the class lets shared or cyclic
    ''' references serialize once.
    ''' </summary>
    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_Errores_Correos", "Correos")>
    Public Property Correos() As Correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_Errores_Correos", "Correos").Value
        End Get
        Set(value As Correos)
            ' Assigning Nothing removes the link to the current Correos entity.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_Errores_Correos", "Correos").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property CorreosReference() As EntityReference(Of Correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_Errores_Correos", "Correos")
        End Get
        Set(value As EntityReference(Of Correos))
            ' A Nothing reference is ignored, so this setter never clears the link. It only hands
            ' a non-Nothing reference, such as one rebuilt by deserialization, to
            ' InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_Errores_Correos", "Correos", value)
            End If
        End Set
    End Property
End Class

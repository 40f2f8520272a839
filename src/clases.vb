' Entity classes for the BRISATRAModel data model. Each derives from EntityObject and keeps its
' column values in private fields. Scalar properties wrap every assignment in
' ReportPropertyChanging and ReportPropertyChanged around StructuralObject.SetValidValue, so the
' Entity Framework change tracker records the edit before SaveChanges. Navigation properties hold
' no field of their own; they reach related entities through the RelationshipManager by
' relationship name. Each shared Create method fills only the key and required columns.
' GeneraActualizacionHP is the one piece of behaviour: it queues an actualizacioneshp row and
' saves it right away through the context passed in.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses


''' <summary>
''' One row per update request, keyed by idActualizacion. GeneraActualizacionHP treats a row whose
''' FechaComunicacionHP is Nothing as still pending.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="actualizacioneshp")>
<Runtime.Serialization.DataContract(IsReference:=True)>
Public Class actualizacioneshp
    Inherits EntityObject

    ''' <summary>
    ''' Key value. Its setter is the only one in the class that skips notification when the value is
    ''' unchanged.
    ''' </summary>
    Private _idActualizacion As Integer
    Private _Aplicacion As String
    Private _idAplicacion As Integer
    Private _FechaActualizacion As DateTime
    ''' <summary>
    ''' The only nullable date in this class. GeneraActualizacionHP leaves it unset, so new rows
    ''' match its pending test.
    ''' </summary>
    Private _FechaComunicacionHP As Nullable(Of DateTime)
    Private _ContineErrores As Boolean
    Private _Error As String
    Private _Parametros As String
    Private _ActualizacionDesdeHP As Boolean
    Private _Tipo As Integer

    ''' <summary>
    ''' Sets the seven non-nullable columns. FechaComunicacionHP, Error and Parametros stay Nothing
    ''' until assigned.
    ''' </summary>
    Public Shared Function Createactualizacioneshp(idActualizacion As Integer, aplicacion As String, idAplicacion As Integer, fechaActualizacion As DateTime, contineErrores As Boolean, actualizacionDesdeHP As Boolean, tipo As Integer) As actualizacioneshp
        Dim registro As New actualizacioneshp
        registro.idActualizacion = idActualizacion
        registro.Aplicacion = aplicacion
        registro.idAplicacion = idAplicacion
        registro.FechaActualizacion = fechaActualizacion
        registro.ContineErrores = contineErrores
        registro.ActualizacionDesdeHP = actualizacionDesdeHP
        registro.Tipo = tipo
        Return registro
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property idActualizacion As Integer
        Get
            Return _idActualizacion
        End Get
        Set(value As Integer)
            ' The equality guard stops a same-value assignment, such as 0 on a fresh object, from
            ' reaching the change tracker for the key column.
            If _idActualizacion <> value Then
                ReportPropertyChanging("idActualizacion")
                _idActualizacion = StructuralObject.SetValidValue(value, "idActualizacion")
                ReportPropertyChanged("idActualizacion")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property Aplicacion As String
        Get
            Return _Aplicacion
        End Get
        Set(value As String)
            ReportPropertyChanging("Aplicacion")
            ' Passing False for nullability makes SetValidValue reject Nothing with an exception,
            ' which matches IsNullable:=False on the attribute above.
            _Aplicacion = StructuralObject.SetValidValue(value, False, "Aplicacion")
            ReportPropertyChanged("Aplicacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property idAplicacion As Integer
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
    <Runtime.Serialization.DataMember()>
    Public Property FechaActualizacion As DateTime
        Get
            Return _FechaActualizacion
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaActualizacion")
            _FechaActualizacion = StructuralObject.SetValidValue(value, "FechaActualizacion")
            ReportPropertyChanged("FechaActualizacion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Runtime.Serialization.DataMember()>
    Public Property FechaComunicacionHP As Nullable(Of DateTime)
        Get
            Return _FechaComunicacionHP
        End Get
        Set(value As Nullable(Of DateTime))
            ' Assigning Nothing here turns the row back into a pending one for
            ' GeneraActualizacionHP's duplicate check.
            ReportPropertyChanging("FechaComunicacionHP")
            _FechaComunicacionHP = StructuralObject.SetValidValue(value, "FechaComunicacionHP")
            ReportPropertyChanged("FechaComunicacionHP")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property ContineErrores As Boolean
        Get
            Return _ContineErrores
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ContineErrores")
            _ContineErrores = StructuralObject.SetValidValue(value, "ContineErrores")
            ReportPropertyChanged("ContineErrores")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Runtime.Serialization.DataMember()>
    Public Property [Error] As String
        Get
            Return _Error
        End Get
        Set(value As String)
            ReportPropertyChanging("Error")
            ' Passing True lets Error hold Nothing, in line with IsNullable:=True.
            _Error = StructuralObject.SetValidValue(value, True, "Error")
            ReportPropertyChanged("Error")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Runtime.Serialization.DataMember()>
    Public Property Parametros As String
        Get
            Return _Parametros
        End Get
        Set(value As String)
            ReportPropertyChanging("Parametros")
            ' Nullable text. GeneraActualizacionHP matches on it, together with Aplicacion and
            ' idAplicacion, to spot duplicate pending requests.
            _Parametros = StructuralObject.SetValidValue(value, True, "Parametros")
            ReportPropertyChanged("Parametros")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property ActualizacionDesdeHP As Boolean
        Get
            Return _ActualizacionDesdeHP
        End Get
        Set(value As Boolean)
            ReportPropertyChanging("ActualizacionDesdeHP")
            _ActualizacionDesdeHP = StructuralObject.SetValidValue(value, "ActualizacionDesdeHP")
            ReportPropertyChanged("ActualizacionDesdeHP")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property Tipo As Integer
        Get
            Return _Tipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Tipo")
            _Tipo = StructuralObject.SetValidValue(value, "Tipo")
            ReportPropertyChanged("Tipo")
        End Set
    End Property

    Public Enum TipoActualizacionEnum
        ACTUALIZACION_EN_SERVICIO = 0
        SINCRONIZACION_DESDE_HP_V1 = 1
        SINCRONIZACION_DESDE_HP_V2 = 2
    End Enum

    ''' <summary>
    ''' Inserts a request only when no pending row (FechaComunicacionHP = Nothing) exists with the
    ''' same Aplicacion, idAplicacion and Parametros. The inner check runs on every path, so DesdeHP
    ''' only decides whether that query also runs in the outer condition. Example: with a pending
    ''' row for "X", 5, "p", calling with "X", 5, "p" adds nothing. Calling with "X", 6, "p" adds
    ''' and saves a new row dated Now.
    ''' </summary>
    Public Shared Sub GeneraActualizacionHP(ByVal bd As BRISATRAEntities, Aplicacion As String, idAplicacion As Integer, Parametros As String, DesdeHP As Boolean, Tipo As TipoActualizacionEnum)
        If Not DesdeHP OrElse Not bd.actualizacioneshp.Any(Function(x) x.idAplicacion = idAplicacion AndAlso x.Parametros = Parametros AndAlso x.Aplicacion = Aplicacion AndAlso x.FechaComunicacionHP = Nothing) Then
            ' Sólo actualizamos, si no hay ninguna pendiente o se ha sincronizado algo con HP.
            If Not bd.actualizacioneshp.Any(Function(x) x.FechaComunicacionHP = Nothing AndAlso x.Aplicacion = Aplicacion AndAlso x.Parametros = Parametros AndAlso x.idAplicacion = idAplicacion) Then
                ' Si existe una reg. pendiente, no la actualizamos
                Dim PeticionActualizacion As New actualizacioneshp
                ' idActualizacion and ContineErrores are not set, so they keep their defaults, 0
                ' and False. FechaComunicacionHP stays Nothing, which makes the new row itself
                ' pending for later calls.
                With PeticionActualizacion
                    .Aplicacion = Aplicacion
                    .idAplicacion = idAplicacion
                    .FechaActualizacion = Now
                    .Parametros = Parametros
                    .ActualizacionDesdeHP = DesdeHP
                    .Tipo = Tipo
                End With
                ' SaveChanges commits every pending change tracked by bd, not only this new row.
                ' Callers holding unsaved edits in the same context will have them written here
                ' too.
                bd.actualizacioneshp.AddObject(PeticionActualizacion)
                bd.SaveChanges()
            End If

        End If
    End Sub
End Class

''' <summary>
''' Attachment row keyed by idAdjunto. It links optionally to a Correos and a Ficheros entity
''' through the two named relationships below.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="adjuntoscorreos")>
<Runtime.Serialization.DataContract(IsReference:=True)>
Public Class adjuntoscorreos
    Inherits EntityObject

    Private _idAdjunto As Integer
    Private _Ruta As String
    ''' <summary>
    ''' Nullable, so an attachment can exist without a value here.
    ''' </summary>
    Private _idFicheroAdjunto As Nullable(Of Integer)
    Private _idCorreo As Nullable(Of Integer)

    ''' <summary>
    ''' Only the key is required; Ruta and both ids may remain Nothing.
    ''' </summary>
    Public Shared Function Createadjuntoscorreos(idAdjunto As Integer) As adjuntoscorreos
        Dim registro As New adjuntoscorreos
        registro.idAdjunto = idAdjunto
        Return registro
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property idAdjunto As Integer
        Get
            Return _idAdjunto
        End Get
        Set(value As Integer)
            ' Same-value guard on the key, as in the other classes.
            If _idAdjunto <> value Then
                ReportPropertyChanging("idAdjunto")
                _idAdjunto = StructuralObject.SetValidValue(value, "idAdjunto")
                ReportPropertyChanged("idAdjunto")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Runtime.Serialization.DataMember()>
    Public Property Ruta As String
        Get
            Return _Ruta
        End Get
        Set(value As String)
            ReportPropertyChanging("Ruta")
            ' True allows Nothing, since the column is declared nullable.
            _Ruta = StructuralObject.SetValidValue(value, True, "Ruta")
            ReportPropertyChanged("Ruta")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Runtime.Serialization.DataMember()>
    Public Property idFicheroAdjunto As Nullable(Of Integer)
        Get
            Return _idFicheroAdjunto
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFicheroAdjunto")
            _idFicheroAdjunto = StructuralObject.SetValidValue(value, "idFicheroAdjunto")
            ReportPropertyChanged("idFicheroAdjunto")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Runtime.Serialization.DataMember()>
    Public Property idCorreo As Nullable(Of Integer)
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
    ''' Reads or replaces the related Correos through the EntityReference's Value. XmlIgnore and
    ''' SoapIgnore keep it out of XML and SOAP serialization, while DataMember keeps it in
    ''' DataContract serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore>
    <System.Xml.Serialization.SoapIgnore>
    <Runtime.Serialization.DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_adjuntoscorreos_Correos", "Correos")>
    Public Property Correos As Correos
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_adjuntoscorreos_Correos", "Correos").Value
        End Get
        Set(value As Correos)
            ' Assigning Nothing clears the relationship on this side.
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_adjuntoscorreos_Correos", "Correos").Value = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the EntityReference itself so callers can load or inspect the relationship.
    ''' Browsable(False) hides it from designer property grids.
    ''' </summary>
    <Browsable(False)>
    <Runtime.Serialization.DataMember()>
    Public Property CorreosReference As EntityReference(Of Correos)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Correos)("BRISATRAModel.FK_adjuntoscorreos_Correos", "Correos")
        End Get
        Set(value As EntityReference(Of Correos))
            ' A Nothing value is ignored, so this setter cannot detach the reference. Only a
            ' non-null reference is passed to InitializeRelatedReference.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Correos)("BRISATRAModel.FK_adjuntoscorreos_Correos", "Correos", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore>
    <System.Xml.Serialization.SoapIgnore>
    <Runtime.Serialization.DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_adjuntoscorreos_Ficheros", "Ficheros")>
    Public Property Ficheros As Ficheros
        Get
            ' Same pattern as Correos, using the FK_adjuntoscorreos_Ficheros relationship and the
            ' Ficheros role name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_adjuntoscorreos_Ficheros", "Ficheros").Value
        End Get
        Set(value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_adjuntoscorreos_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    <Browsable(False)>
    <Runtime.Serialization.DataMember()>
    Public Property FicherosReference As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_adjuntoscorreos_Ficheros", "Ficheros")
        End Get
        Set(value As EntityReference(Of Ficheros))
            ' As with CorreosReference, assigning Nothing does nothing.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_adjuntoscorreos_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

End Class


''' <summary>
''' Grouping entity keyed by idAgrupacion, with a required name and start date and an optional end
''' date. It is the one side of two collections, RegistroSalida and TiposRegistroSalida.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="Agrupaciones")>
<Runtime.Serialization.DataContract(IsReference:=True)>
Public Class Agrupaciones
    Inherits EntityObject

    Private _idAgrupacion As Integer
    Private _Nombre As String
    Private _FechaAlta As DateTime
    Private _FechaBaja As Nullable(Of DateTime)

    ''' <summary>
    ''' Sets the key plus the two non-nullable columns. FechaBaja stays Nothing.
    ''' </summary>
    Public Shared Function CreateAgrupaciones(idAgrupacion As Integer, nombre As String, fechaAlta As DateTime) As Agrupaciones
        Dim registro As New Agrupaciones
        registro.idAgrupacion = idAgrupacion
        registro.Nombre = nombre
        registro.FechaAlta = fechaAlta
        Return registro
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property idAgrupacion As Integer
        Get
            Return _idAgrupacion
        End Get
        Set(value As Integer)
            ' Same-value guard on the key, as in the other classes.
            If _idAgrupacion <> value Then
                ReportPropertyChanging("idAgrupacion")
                _idAgrupacion = StructuralObject.SetValidValue(value, "idAgrupacion")
                ReportPropertyChanged("idAgrupacion")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property Nombre As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            ReportPropertyChanging("Nombre")
            ' Rejects Nothing because the nullability argument is False.
            _Nombre = StructuralObject.SetValidValue(value, False, "Nombre")
            ReportPropertyChanged("Nombre")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property FechaAlta As DateTime
        Get
            Return _FechaAlta
        End Get
        Set(value As DateTime)
            ReportPropertyChanging("FechaAlta")
            _FechaAlta = StructuralObject.SetValidValue(value, "FechaAlta")
            ReportPropertyChanged("FechaAlta")
        End Set
    End Property

    ''' <summary>
    ''' Nullable date; Nothing is a valid stored value.
    ''' </summary>
    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <Runtime.Serialization.DataMember()>
    Public Property FechaBaja As Nullable(Of DateTime)
        Get
            Return _FechaBaja
        End Get
        Set(value As Nullable(Of DateTime))
            ReportPropertyChanging("FechaBaja")
            _FechaBaja = StructuralObject.SetValidValue(value, "FechaBaja")
            ReportPropertyChanged("FechaBaja")
        End Set
    End Property

    ''' <summary>
    ''' Collection of RegistroSalida rows on the FK_RegistroSalida_Agrupaciones relationship. The
    ''' getter returns the live EntityCollection from the RelationshipManager, so adding or removing
    ''' items changes the relationship itself.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore>
    <System.Xml.Serialization.SoapIgnore>
    <Runtime.Serialization.DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_RegistroSalida_Agrupaciones", "RegistroSalida")>
    Public Property RegistroSalida As EntityCollection(Of RegistroSalida)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Agrupaciones", "RegistroSalida")
        End Get
        Set(value As EntityCollection(Of RegistroSalida))
            ' A Nothing value is skipped, so the collection cannot be replaced by Nothing. Only a
            ' non-null collection is passed to InitializeRelatedCollection.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of RegistroSalida)("BRISATRAModel.FK_RegistroSalida_Agrupaciones", "RegistroSalida", value)
            End If
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore>
    <System.Xml.Serialization.SoapIgnore>
    <Runtime.Serialization.DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_TiposRegistroSalida_Agrupaciones", "TiposRegistroSalida")>
    Public Property TiposRegistroSalida As EntityCollection(Of TiposRegistroSalida)
        Get
            ' Same pattern for TiposRegistroSalida over its own relationship name.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Agrupaciones", "TiposRegistroSalida")
        End Get
        Set(value As EntityCollection(Of TiposRegistroSalida))
            ' As above, assigning Nothing leaves the current collection untouched.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of TiposRegistroSalida)("BRISATRAModel.FK_TiposRegistroSalida_Agrupaciones", "TiposRegistroSalida", value)
            End If
        End Set
    End Property

End Class


''' <summary>
''' Pairs an alias with a URL, keyed by idUrl. Both text columns are required.
''' </summary>
<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="aliasurls")>
<Runtime.Serialization.DataContract(IsReference:=True)>
Public Class aliasurls
    Inherits EntityObject

    Private _idUrl As Integer
    Private _Alias As String
    Private _Url As String

    ''' <summary>
    ''' The parameter and property are bracketed because Alias is a Visual Basic keyword.
    ''' </summary>
    Public Shared Function Createaliasurls(idUrl As Integer, [alias] As String, url As String) As aliasurls
        Dim registro As New aliasurls
        registro.idUrl = idUrl
        registro.Alias = [alias]
        registro.Url = url
        Return registro
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property idUrl As Integer
        Get
            Return _idUrl
        End Get
        Set(value As Integer)
            ' Same-value guard on the key, as in the other classes.
            If _idUrl <> value Then
                ReportPropertyChanging("idUrl")
                _idUrl = StructuralObject.SetValidValue(value, "idUrl")
                ReportPropertyChanged("idUrl")
            End If
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property [Alias] As String
        Get
            Return _Alias
        End Get
        Set(value As String)
            ReportPropertyChanging("Alias")
            ' False for nullability, so a Nothing alias throws instead of being stored.
            _Alias = StructuralObject.SetValidValue(value, False, "Alias")
            ReportPropertyChanged("Alias")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <Runtime.Serialization.DataMember()>
    Public Property Url As String
        Get
            Return _Url
        End Get
        Set(value As String)
            ReportPropertyChanging("Url")
            ' Url is required as well; Nothing is rejected the same way.
            _Url = StructuralObject.SetValidValue(value, False, "Url")
            ReportPropertyChanged("Url")
        End Set
    End Property

End Class

' Entity Framework entity for the BRISATRAModel type procesos: one process with a description, an
' optional action, a type, an optional permission and file, notes and an ordering value. Scalar
' setters report edits to the change tracker around SetValidValue, and the Enumeraciones and
' Ficheros navigations resolve through the RelationshipManager. ObtieneProcesos is the query entry
' point. It narrows by type and sorts by Orden in the database, then keeps only the processes the
' current user may consult by calling the permisos lookup for each one.
Imports System.ComponentModel
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<Serializable()>
<EdmEntityType(NamespaceName:="BRISATRAModel", Name:="procesos")>
<DataContract(IsReference:=True)>
Public Class procesos
    Inherits EntityObject

    Private _idProceso As Integer
    Private _Descripcion As String
    Private _Accion As String
    ''' <summary>
    ''' Non-nullable process type, the value that ObtieneProcesos compares with its idTipo argument.
    ''' </summary>
    Private _idTipo As Integer
    ''' <summary>
    ''' Nullable permission id. ObtieneProcesos passes it to permisos.ObtienePermisos as it is,
    ''' including Nothing.
    ''' </summary>
    Private _idPermiso As Nullable(Of Integer)
    Private _idFichero As Nullable(Of Integer)
    Private _Observaciones As String
    ''' <summary>
    ''' Sort key used by ObtieneProcesos.
    ''' </summary>
    Private _Orden As Integer

    ''' <summary>
    ''' Sets only the non-nullable scalars; Accion, idPermiso, idFichero and Observaciones stay
    ''' Nothing.
    ''' </summary>
    Public Shared Function Createprocesos(idProceso As Integer, descripcion As String, idTipo As Integer, orden As Integer) As procesos
        Dim nuevoProceso As procesos = New procesos()
        nuevoProceso.idProceso = idProceso
        nuevoProceso.Descripcion = descripcion
        nuevoProceso.idTipo = idTipo
        nuevoProceso.Orden = orden
        Return nuevoProceso
    End Function

    <EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)>
    <DataMember()>
    Public Property idProceso As Integer
        Get
            Return _idProceso
        End Get
        Set(value As Integer)
            ' Only the key setter skips equal values, so reassigning the current id raises no
            ' change notifications on a tracked entity.
            If _idProceso <> value Then
                ReportPropertyChanging("idProceso")
                _idProceso = StructuralObject.SetValidValue(value, "idProceso")
                ReportPropertyChanged("idProceso")
            End If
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
            ' False makes SetValidValue throw a ConstraintException for Nothing, matching the
            ' non-nullable column.
            _Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            ReportPropertyChanged("Descripcion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Accion As String
        Get
            Return _Accion
        End Get
        Set(value As String)
            ReportPropertyChanging("Accion")
            ' True permits Nothing, because the column is nullable.
            _Accion = StructuralObject.SetValidValue(value, True, "Accion")
            ReportPropertyChanged("Accion")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property idTipo As Integer
        Get
            Return _idTipo
        End Get
        Set(value As Integer)
            ReportPropertyChanging("idTipo")
            _idTipo = StructuralObject.SetValidValue(value, "idTipo")
            ReportPropertyChanged("idTipo")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idPermiso As Nullable(Of Integer)
        Get
            Return _idPermiso
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idPermiso")
            _idPermiso = StructuralObject.SetValidValue(value, "idPermiso")
            ReportPropertyChanged("idPermiso")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property idFichero As Nullable(Of Integer)
        Get
            Return _idFichero
        End Get
        Set(value As Nullable(Of Integer))
            ReportPropertyChanging("idFichero")
            _idFichero = StructuralObject.SetValidValue(value, "idFichero")
            ReportPropertyChanged("idFichero")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)>
    <DataMember()>
    Public Property Observaciones As String
        Get
            Return _Observaciones
        End Get
        Set(value As String)
            ReportPropertyChanging("Observaciones")
            _Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            ReportPropertyChanged("Observaciones")
        End Set
    End Property

    <EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=False)>
    <DataMember()>
    Public Property Orden As Integer
        Get
            Return _Orden
        End Get
        Set(value As Integer)
            ReportPropertyChanging("Orden")
            _Orden = StructuralObject.SetValidValue(value, "Orden")
            ReportPropertyChanged("Orden")
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_procesos_Enumeraciones", "Enumeraciones")>
    Public Property Enumeraciones As Enumeraciones
        Get
            ' The related Enumeraciones through FK_procesos_Enumeraciones, or Nothing when none is
            ' related or it is not loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_procesos_Enumeraciones", "Enumeraciones").Value
        End Get
        Set(value As Enumeraciones)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_procesos_Enumeraciones", "Enumeraciones").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property EnumeracionesReference As EntityReference(Of Enumeraciones)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_procesos_Enumeraciones", "Enumeraciones")
        End Get
        Set(value As EntityReference(Of Enumeraciones))
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Enumeraciones)("BRISATRAModel.FK_procesos_Enumeraciones", "Enumeraciones", value)
            End If
        End Set
    End Property

    <XmlIgnore()>
    <SoapIgnore()>
    <DataMember()>
    <EdmRelationshipNavigationProperty("BRISATRAModel", "FK_procesos_Ficheros", "Ficheros")>
    Public Property Ficheros As Ficheros
        Get
            ' The related Ficheros through FK_procesos_Ficheros, or Nothing when absent or not
            ' loaded.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_procesos_Ficheros", "Ficheros").Value
        End Get
        Set(value As Ficheros)
            CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_procesos_Ficheros", "Ficheros").Value = value
        End Set
    End Property

    <Browsable(False)>
    <DataMember()>
    Public Property FicherosReference As EntityReference(Of Ficheros)
        Get
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Ficheros)("BRISATRAModel.FK_procesos_Ficheros", "Ficheros")
        End Get
        Set(value As EntityReference(Of Ficheros))
            ' Nothing is ignored, which leaves the current reference in place. A non-null one,
            ' such as a deserialized reference, is attached to this entity.
            If value IsNot Nothing Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Ficheros)("BRISATRAModel.FK_procesos_Ficheros", "Ficheros", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared without an As clause, so callers receive an Object that holds a List(Of procesos).
    ''' Passing Nothing for idTipo returns processes of every type.
    ''' </summary>
    Public Shared Function ObtieneProcesos(bd As BRISATRAEntities, idTipo As Integer?)
        ' The first ToList runs the type filter and the Orden sort as one database query. The
        ' permission filter then runs in memory, because ObtienePermisos is an ordinary method
        ' that cannot be translated to SQL. It is called once per process with the same context
        ' and the user id from Utilidades.dsc. The Orden sequence is kept, and any process whose
        ' Consultar flag is False is dropped.
        Return (From X In bd.procesos Where (idTipo Is Nothing OrElse X.idTipo = idTipo) Order By X.Orden).ToList.Where(Function(X) permisos.ObtienePermisos(bd, X.idPermiso, Utilidades.dsc.idUsuario).Consultar).ToList
    End Function
End Class

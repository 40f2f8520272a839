' Editor screen for tipos de actuación de trámites. cargardatasource loads the lookup tables and
' the tipos, with their related rows, into the db context. Actualizardatasource then points each
' CollectionViewSource resource at the context's Local collections, so the views show tracked
' entities without a new query. The main grid is bound to the CvsTiposActuacionTramites view, and
' each selection change rebuilds a filter on the nested siguientes control from that view's
' current item. Validar only requires the two text boxes to be non-empty.
Imports System.Data.Entity
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Threading
Imports norviVan.tiposactuacionestramites

Partial Public Class EditorTramitesTiposActuaciones

    Inherits ControlEditorBDCOAS

    ''' <summary>
    ''' Each Cvs property looks its resource up by key on every access; if the key does not match
    ''' the XAML resource name, the cast yields Nothing and the next member access fails.
    ''' </summary>
    Private ReadOnly Property CvsTiposActuacionTramites As CollectionViewSource
        Get
            Return CType(Resources("CvsTiposActuacionTramites"), CollectionViewSource)
        End Get
    End Property

    Private ReadOnly Property CvsSituacionesTramitesActuacion As CollectionViewSource
        Get
            Return CType(Resources("CvsSituacionesTramitesActuacion"), CollectionViewSource)
        End Get
    End Property

    Private ReadOnly Property CvsSituacionesActuacion As CollectionViewSource
        Get
            Return CType(Resources("CvsSituacionesActuacion"), CollectionViewSource)
        End Get
    End Property

    Private ReadOnly Property CvsTiposGestiones As CollectionViewSource
        Get
            Return CType(Resources("CvsTiposGestiones"), CollectionViewSource)
        End Get
    End Property

    Private ReadOnly Property CvsTiposActuacionSiguientePadre As CollectionViewSource
        Get
            Return CType(Resources("CvsTiposActuacionSiguientePadre"), CollectionViewSource)
        End Get
    End Property

    Private ReadOnly Property CvsTiposActuacionsiguienteHijo As CollectionViewSource
        Get
            Return CType(Resources("CvsTiposActuacionsiguienteHijo"), CollectionViewSource)
        End Get
    End Property

    Private ReadOnly Property CvsSituacionesTramites As CollectionViewSource
        Get
            Return CType(Resources("CvsSituacionesTramites"), CollectionViewSource)
        End Get
    End Property

    Public Overrides Function Validar() As Boolean
        ' Checks run in order and stop at the first failure, so only one warning is shown; Text
        ' that is empty or Nothing equals "" in VB, but whitespace-only text passes.
        If tbxDescripcion.Text = "" Then
            tsVerticalMessageBox.Show("Debe informar la Descripción.", MessageBoxButton.OK, MessageBoxImage.Warning)
            Return False
        End If
        If tbxCodigo.Text = "" Then
            tsVerticalMessageBox.Show("Debe informar el Código.", MessageBoxButton.OK, MessageBoxImage.Warning)
            Return False
        End If
        Return True

    End Function

    Public Overrides Sub Actualizardatasource()
        ' Local holds only entities already loaded or added in this context, so cargardatasource
        ' must load first; binding to it lets added or deleted entities appear without
        ' re-querying.
        CvsTiposActuacionTramites.Source = db.tiposactuacionestramites.Local
        GridPresupuestos.ItemsSource = CvsTiposActuacionTramites.View
        CvsTiposGestiones.Source = db.tiposgestiones.Local
        CvsSituacionesTramites.Source = db.situacionestramites.Local
        ' Same Local collection as CvsSituacionesTramites, but a separate CollectionViewSource
        ' gives it its own view, so filtering or currency on one does not move the other.
        CvsSituacionesTramitesActuacion.Source = db.situacionestramites.Local
        ' The array has one element, Documentos, so only situacionesactuados with that
        ' TypeofMovement are offered; adding members widens the list.
        Dim vSituacionesArea As SOLDERELBase.SOLDERELBaseModel.TypeofMovement() = New SOLDERELBase.SOLDERELBaseModel.TypeofMovement() {SOLDERELBase.SOLDERELBaseModel.TypeofMovement.Documentos}
        ' Where yields a plain filtered sequence rather than an observable collection, so rows
        ' added to the context later appear here only after Actualizardatasource runs again.
        CvsSituacionesActuacion.Source = db.situacionesactuados.Local.Where(Function(s) vSituacionesArea.Contains(s.TypeofMovement))
        CvsTiposActuacionSiguientePadre.Source = db.tiposactuacionestramitessiguientes.Local
        CvsTiposActuacionsiguienteHijo.Source = db.tiposactuacionestramitessiguientes.Local
    End Sub
    Public Overrides Sub cargardatasource()
        db.situacionestramites.Load()
        db.situacionesactuados.Load()
        ' Both situacionestramites references and the siguientes collection are loaded with the
        ' tipos, so the related rows are in the context before the views bind.
        db.tiposactuacionestramites.Include(Function(d) d.situacionestramites).Include(Function(d) d.situacionestramites1).Include(Function(d) d.tiposactuacionestramitessiguientes).Load()
        db.tiposgestiones.Load()
        db.tiposactuacionestramitessiguientes.Include(Function(d) d.tiposactuacionestramites).Load()
        ' Runs last because the Local collections it binds are only filled by the Load calls
        ' above.
        Actualizardatasource()
    End Sub

    Private Sub GridPresupuestos_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles GridPresupuestos.SelectionChanged
        CambiodeSelecciondeTipoOrigen()
    End Sub

    Private Sub CambiodeSelecciondeTipoOrigen()
        ' Reads the view's current item rather than the grid's SelectedItem; it is Nothing when
        ' the view has no current row.
        Dim currenttramitesdocs = CvsTiposActuacionTramites.View.CurrentItem

        ' The lambda captures the item read now, so a new predicate is assigned on every selection
        ' change; with no current item it rejects every row, so an empty grid shows no siguientes.
        usercontrolTiposActTramitesSiguientes.udcsiguiente.FiltroControlada = Function(s) currenttramitesdocs IsNot Nothing AndAlso s.idTipoActuacionSiguiente = currenttramitesdocs.idTipoActuacion
    End Sub
End Class

' Defines an Entity Framework entity for a lookup table and the lookup of a value for an amount in
' that table's ranges. Each property keeps a backing field and reports its change to the change
' tracker, and the table's range rows are reached through the relationship manager. FNTabla loads
' the table by code, then scales and rounds the amount. It picks the matching range from the
' ranges ordered by lower bound and parses that range's value. For amounts beyond the last range
' it can add a charge for each started step, and Redondea does the rounding both for the scaled
' amount and for the final result.
Imports System
Imports System.Collections.Generic
Imports System.Data.Entity.Core.Objects
Imports System.Data.Entity.Core.Objects.DataClasses
Imports System.Globalization
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<EdmEntityTypeAttribute(NamespaceName:="BRISATRAModel", Name:="tablas")> _
<Serializable()> _
<DataContractAttribute(IsReference:=True)> _
Partial Public Class tablas
    Inherits EntityObject
    ''' <summary>
    ''' Builds a detached entity with every non-nullable scalar set; Observaciones stays Nothing,
    ''' which its mapping allows, and passing Nothing for any of the four strings makes its setter
    ''' throw.
    ''' </summary>
    Public Shared Function Createtablas(ByVal idTabla As Int32, ByVal codigo As String, ByVal descripcion As String, ByVal tipo As String, ByVal factor As Int32, ByVal tipoRedondeo As Int32, ByVal coefCasoLimite As String, ByVal valor As Double, ByVal numeroParametros As Int32, ByVal exceso1 As Double, ByVal exceso2 As Double) As tablas
        Dim tablas As New tablas()
        tablas.idTabla = idTabla
        tablas.Codigo = codigo
        tablas.Descripcion = descripcion
        tablas.Tipo = tipo
        tablas.Factor = factor
        tablas.TipoRedondeo = tipoRedondeo
        tablas.CoefCasoLimite = coefCasoLimite
        tablas.Valor = valor
        tablas.NumeroParametros = numeroParametros
        tablas.Exceso1 = exceso1
        tablas.Exceso2 = exceso2
        Return tablas
    End Function
    <EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property idTabla() As Int32
        Get
            Return Me._idTabla
        End Get
        Set(ByVal value As Int32)
            ' Only the key compares before writing, so assigning the same id raises no events;
            ' every other setter reports a change on each assignment, equal or not.
            If Not Me._idTabla = value Then
                Me.ReportPropertyChanging("idTabla")
                Me._idTabla = StructuralObject.SetValidValue(value, "idTabla")
                Me.ReportPropertyChanged("idTabla")
            End If
        End Set
    End Property
    Private _idTabla As Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Codigo() As String
        Get
            Return Me._Codigo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Codigo")
            ' False marks the column non-nullable, so Entity Framework's SetValidValue throws on
            ' Nothing instead of storing it; Descripcion, Tipo and CoefCasoLimite follow the same
            ' rule.
            Me._Codigo = StructuralObject.SetValidValue(value, False, "Codigo")
            Me.ReportPropertyChanged("Codigo")
        End Set
    End Property
    Private _Codigo As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Descripcion() As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Descripcion")
            Me._Descripcion = StructuralObject.SetValidValue(value, False, "Descripcion")
            Me.ReportPropertyChanged("Descripcion")
        End Set
    End Property
    Private _Descripcion As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Tipo")
            Me._Tipo = StructuralObject.SetValidValue(value, False, "Tipo")
            Me.ReportPropertyChanged("Tipo")
        End Set
    End Property
    Private _Tipo As String
    ''' <summary>
    ''' FNTabla divides the amount by this before searching the ranges, treating 0 as 1.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Factor() As Int32
        Get
            Return Me._Factor
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("Factor")
            Me._Factor = StructuralObject.SetValidValue(value, "Factor")
            Me.ReportPropertyChanged("Factor")
        End Set
    End Property
    Private _Factor As Int32
    ''' <summary>
    ''' FNTabla negates this and uses it as the digit count for Redondea, so 1 rounds the scaled
    ''' amount to tens and -2 keeps two decimals.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property TipoRedondeo() As Int32
        Get
            Return Me._TipoRedondeo
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("TipoRedondeo")
            Me._TipoRedondeo = StructuralObject.SetValidValue(value, "TipoRedondeo")
            Me.ReportPropertyChanged("TipoRedondeo")
        End Set
    End Property
    Private _TipoRedondeo As Int32
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property CoefCasoLimite() As String
        Get
            Return Me._CoefCasoLimite
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("CoefCasoLimite")
            Me._CoefCasoLimite = StructuralObject.SetValidValue(value, False, "CoefCasoLimite")
            Me.ReportPropertyChanged("CoefCasoLimite")
        End Set
    End Property
    Private _CoefCasoLimite As String
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Valor() As Double
        Get
            Return Me._Valor
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Valor")
            Me._Valor = StructuralObject.SetValidValue(value, "Valor")
            Me.ReportPropertyChanged("Valor")
        End Set
    End Property
    Private _Valor As Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property NumeroParametros() As Int32
        Get
            Return Me._NumeroParametros
        End Get
        Set(ByVal value As Int32)
            Me.ReportPropertyChanging("NumeroParametros")
            Me._NumeroParametros = StructuralObject.SetValidValue(value, "NumeroParametros")
            Me.ReportPropertyChanged("NumeroParametros")
        End Set
    End Property
    Private _NumeroParametros As Int32
    ''' <summary>
    ''' In FNTabla this is the step width of the excess above the last range, and Exceso2 is the
    ''' charge per started step; Exceso2 at 0 disables the excess.
    ''' </summary>
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Exceso1() As Double
        Get
            Return Me._Exceso1
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Exceso1")
            Me._Exceso1 = StructuralObject.SetValidValue(value, "Exceso1")
            Me.ReportPropertyChanged("Exceso1")
        End Set
    End Property
    Private _Exceso1 As Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=False)> _
    <DataMemberAttribute()> _
    Public Property Exceso2() As Double
        Get
            Return Me._Exceso2
        End Get
        Set(ByVal value As Double)
            Me.ReportPropertyChanging("Exceso2")
            Me._Exceso2 = StructuralObject.SetValidValue(value, "Exceso2")
            Me.ReportPropertyChanged("Exceso2")
        End Set
    End Property
    Private _Exceso2 As Double
    <EdmScalarPropertyAttribute(EntityKeyProperty:=False, IsNullable:=True)> _
    <DataMemberAttribute()> _
    Public Property Observaciones() As String
        Get
            Return Me._Observaciones
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Observaciones")
            ' True matches IsNullable:=True, so Nothing is stored here.
            Me._Observaciones = StructuralObject.SetValidValue(value, True, "Observaciones")
            Me.ReportPropertyChanged("Observaciones")
        End Set
    End Property
    Private _Observaciones As String
    <XmlIgnoreAttribute()> _
    <SoapIgnoreAttribute()> _
    <DataMemberAttribute()> _
    <EdmRelationshipNavigationPropertyAttribute("BRISATRAModel", "FK_valorestablas_tablas", "valorestablas")> _
    Public Property valorestablas() As EntityCollection(Of valorestablas)
        Get
            ' The collection comes from the relationship manager, not from a field, so it holds
            ' the rows it tracks for FK_valorestablas_tablas.
            Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of valorestablas)("BRISATRAModel.FK_valorestablas_tablas", "valorestablas")
        End Get
        Set(ByVal value As EntityCollection(Of valorestablas))
            ' Assigning Nothing leaves the relationship untouched; a non-null collection is handed
            ' to InitializeRelatedCollection as this end of the relationship.
            If Not (value Is Nothing) Then
                CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of valorestablas)("BRISATRAModel.FK_valorestablas_tablas", "valorestablas", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the value from table Tabla for amount Valor. Throws if no table has that code or if
    ''' no range holds the scaled amount and the table charges no excess above its last range.
    ''' </summary>
    Public Shared Function FNTabla(bd As BRISATRAEntities, Tabla As String, Valor As Double) As Double
        ' The query has no ordering, so if several tables share the code, which one is returned is
        ' not fixed.
        Dim TablaSeleccionada As tablas = (From x In bd.tablas
                                           Where x.Codigo = Tabla).FirstOrDefault
        If TablaSeleccionada Is Nothing Then Throw New Exception($"Tabla {Tabla} no encontrada.")

        ' Example: Valor 12345, Factor 10, TipoRedondeo 1 gives 1234.5, and Redondea(1234.5, -1)
        ' returns 1230; with Factor 0 the If adds 1, so the amount is divided by 1 rather than by
        ' zero.
        Dim ValorRedondeado As Double = Redondea(Valor / (TablaSeleccionada.Factor + If(TablaSeleccionada.Factor = 0, 1, 0)), TablaSeleccionada.TipoRedondeo * -1)
        FNTabla = 0
        ' The ranges are loaded into memory ordered by MasDe, so both the search below and Last
        ' depend on lower-bound order.
        Dim ListaValores As List(Of valorestablas) = (From x In bd.valorestablas
                                                      Where x.idTabla = TablaSeleccionada.idTabla
                                                      Order By x.MasDe).ToList()

        ' Both bounds are inclusive, and on overlap or a shared boundary the lowest MasDe wins:
        ' with ranges 0–100 and 100–200, the amount 100 falls in the first.
        Dim valorestablaseleccionado As valorestablas = ListaValores.FirstOrDefault(Function(x) x.MasDe <= ValorRedondeado AndAlso x.Hasta >= ValorRedondeado)
        ' Above the last range, a table with an excess charge (Exceso2 not 0) takes the last
        ' range's value and adds the excess below; without one, the amount is not found.
        Dim ConExceso As Boolean = TablaSeleccionada.Exceso2 <> 0 AndAlso ListaValores.Count > 0 AndAlso ValorRedondeado > ListaValores.Last.Hasta
        ' When the excess applies it replaces any earlier match, so the range with the highest
        ' MasDe supplies the base value.
        If ConExceso Then valorestablaseleccionado = ListaValores.Last
        ' This is reached when the amount is below the first MasDe, falls in a gap, the table has
        ' no ranges, or the amount exceeds the last range while Exceso2 is 0; the message shows
        ' the unscaled Valor.
        If valorestablaseleccionado Is Nothing Then Throw New Exception($"Valor {Valor.ToString} no encontrado en la tabla {Tabla}")

        If Not valorestablaseleccionado Is Nothing Then
            ' ValorOFormula is parsed as a plain number in invariant culture, so it needs a dot
            ' separator as in "12.5"; non-numeric text throws FormatException.
            FNTabla = Double.Parse(valorestablaseleccionado.ValorOFormula, CultureInfo.InvariantCulture)
        End If

        If ConExceso Then
            ' Adding Exceso1 - 1 before Floor counts each started step for whole-number amounts.
            ' Example: last Hasta 1000, amount 1250, Exceso1 100, Exceso2 5 gives (250 + 99) / 100
            ' = 3.49, floored to 3, which adds 15. With Exceso1 at 0 the divisor becomes 1 and the
            ' step count is the distance minus 1.
            FNTabla += Math.Floor((ValorRedondeado - ListaValores.Last.Hasta + (TablaSeleccionada.Exceso1 - 1)) / (TablaSeleccionada.Exceso1 + If(TablaSeleccionada.Exceso1 = 0, 1, 0))) * TablaSeleccionada.Exceso2
        End If

        ' The sum is trimmed to 6 decimals, removing floating-point noise from the parsed value
        ' plus the excess.
        FNTabla = Redondea(FNTabla, 6)
    End Function

    ''' <summary>
    ''' Math.Round that also takes negative digits: -1 rounds to tens, -2 to hundreds, -6 to millions.
    ''' </summary>
    Private Shared Function Redondea(Valor As Double, Digitos As Integer) As Double
        ' Non-negative counts go straight to Math.Round, which without a MidpointRounding argument
        ' rounds halves to even, so 1234.5 with 0 digits gives 1234.
        If Digitos >= 0 Then Return Math.Round(Valor, Digitos)
        ' For negative counts the value is divided by 10 to the power of the count's magnitude,
        ' rounded to a whole number and scaled back. With Digitos -2, 1250 becomes 12.5, which
        ' rounds to 12 (halves go to even), giving 1200, while 1251 gives 1300.
        Return Math.Round(Valor / 10 ^ -Digitos) * 10 ^ -Digitos
    End Function

End Class

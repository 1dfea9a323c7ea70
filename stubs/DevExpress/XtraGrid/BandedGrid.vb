' Stand-in for DevExpress XtraGrid banded views (not served by any registry here), on System.Windows.Forms.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridColumn
        Inherits GridColumn
        Public Property AutoFillDown As Boolean
        Friend Property OwnerBand As GridBand
    End Class

    ''' <summary>
    ''' Bands cannot nest in this stub, because a GridBand here has no Children collection as it
    ''' does in DevExpress. The header therefore shows only one level of bands above the columns.
    ''' </summary>
    Public Class GridBand
        Inherits Component

        Private _visible As Boolean = True
        Private _caption As String = ""

        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
        End Sub

        Friend Property View As BandedGridView
        Public Property Name As String = ""
        Public Property Fixed As FixedStyle
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
        Public ReadOnly Property Columns As GridBandColumnCollection

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If View IsNot Nothing Then View.OnColumnChanged(False)
        End Sub
    End Class

    Public Class GridBandColumnCollection
        Inherits CollectionBase
        Implements IEnumerable(Of BandedGridColumn)

        Private ReadOnly _band As GridBand

        Friend Sub New(band As GridBand)
            _band = band
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As BandedGridColumn
            Get
                Return CType(List(index), BandedGridColumn)
            End Get
        End Property

        Public Function Add(column As BandedGridColumn) As Integer
            If column.OwnerBand IsNot Nothing AndAlso column.OwnerBand IsNot _band Then column.OwnerBand.Columns.Remove(column)
            column.OwnerBand = _band
            Dim i = List.Add(column)
            _band.Changed()
            Return i
        End Function

        Public Sub Remove(column As BandedGridColumn)
            If List.Contains(column) Then List.Remove(column)
            _band.Changed()
        End Sub

        Private Function GetTypedEnumerator() As IEnumerator(Of BandedGridColumn) Implements IEnumerable(Of BandedGridColumn).GetEnumerator
            Return InnerList.Cast(Of BandedGridColumn)().GetEnumerator()
        End Function
    End Class

    Public Class GridBandCollection
        Inherits CollectionBase
        Implements IEnumerable(Of GridBand)

        Private ReadOnly _view As BandedGridView

        Friend Sub New(view As BandedGridView)
            _view = view
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As GridBand
            Get
                Return CType(List(index), GridBand)
            End Get
        End Property

        Public Function Add(band As GridBand) As Integer
            Return List.Add(band)
        End Function

        Public Sub AddRange(bands As GridBand())
            For Each b In bands
                Add(b)
            Next
        End Sub

        Public Sub Remove(band As GridBand)
            If List.Contains(band) Then List.Remove(band)
        End Sub

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            CType(value, GridBand).View = _view
            _view.OnColumnChanged(False)
        End Sub

        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            CType(value, GridBand).View = Nothing
            _view.OnColumnChanged(False)
        End Sub

        Private Function GetTypedEnumerator() As IEnumerator(Of GridBand) Implements IEnumerable(Of GridBand).GetEnumerator
            Return InnerList.Cast(Of GridBand)().GetEnumerator()
        End Function
    End Class

    ' A grid whose column headers sit under band headers; the bands give the order of the columns.
    Public Class BandedGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New()
            Bands = New GridBandCollection(Me)
        End Sub

        Public ReadOnly Property Bands As GridBandCollection

        Private Function ShownBands() As List(Of GridBand)
            Dim all = Bands.ToList()
            Return all.Where(Function(b) b.Visible).OrderBy(Function(b) If(b.Fixed = FixedStyle.Left, 0, If(b.Fixed = FixedStyle.Right, 2, 1))).
                ThenBy(Function(b) If(b.VisibleIndex < 0, Integer.MaxValue, b.VisibleIndex)).ThenBy(Function(b) all.IndexOf(b)).ToList()
        End Function

        Private Function BandColumns(b As GridBand) As List(Of GridColumn)
            Return b.Columns.Where(Function(c) c.Visible AndAlso c.GroupIndex < 0 AndAlso Columns.Contains(c)).
                OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).Cast(Of GridColumn)().ToList()
        End Function

        Friend Overrides Function ShownColumns() As List(Of GridColumn)
            If Bands.Count = 0 Then Return MyBase.ShownColumns()
            Dim result As New List(Of GridColumn)
            For Each b In ShownBands()
                result.AddRange(BandColumns(b))
            Next
            Return result
        End Function

        Friend Overrides Function HeaderBands() As List(Of KeyValuePair(Of String, List(Of GridColumn)))
            If Bands.Count = 0 Then Return Nothing
            Return ShownBands().Select(Function(b) New KeyValuePair(Of String, List(Of GridColumn))(b.Caption, BandColumns(b))).Where(Function(p) p.Value.Count > 0).ToList()
        End Function
    End Class
End Namespace

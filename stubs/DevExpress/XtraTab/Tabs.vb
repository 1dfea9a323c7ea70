' Stand-in for DevExpress XtraTab (not served by any registry here), on System.Windows.Forms.TabControl.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    Public Class TabPageChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub

        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs

        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub

        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)
    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)

    Public Class XtraTabPage
        Inherits TabPage

        ''' <summary>
        ''' Each page here is a WinForms TabPage hosted in a WinForms tab strip. The DevExpress tab
        ''' page is not built on TabPage, so the TabPage members inherited here are not part of the
        ''' real class.
        ''' </summary>
        Private _visible As Boolean = True

        Public Sub New()
            ImageOptions = New XtraEditors.ImageOptions()
            AddHandler ImageOptions.Changed, Sub() TabControl?.RefreshImage(Me)
        End Sub

        Public ReadOnly Property ImageOptions As XtraEditors.ImageOptions
        Friend Property TabControl As XtraTabControl

        ' A hidden page keeps its place in TabPages but has no tab.
        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                TabControl?.SyncPages()
            End Set
        End Property
    End Class

    Public Class XtraTabPageCollection
        Inherits ObjectModel.Collection(Of XtraTabPage)

        Private ReadOnly _owner As XtraTabControl

        Friend Sub New(owner As XtraTabControl)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As XtraTabPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Public Overloads Function Add(text As String) As XtraTabPage
            Dim p As New XtraTabPage With {.Text = text}
            Add(p)
            Return p
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            MyBase.InsertItem(index, item)
            item.TabControl = _owner
            _owner.SyncPages()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).TabControl = Nothing
            MyBase.RemoveItem(index)
            _owner.SyncPages()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each p In Me
                p.TabControl = Nothing
            Next
            MyBase.ClearItems()
            _owner.SyncPages()
        End Sub
    End Class

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    ' TabPages holds every page; the WinForms tab strip shows those whose PageVisible is on.
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>
        ''' This control derives from the WinForms TabControl, unlike the DevExpress tab control, so
        ''' base members such as SelectedTab, ImageList and the base TabPages are reachable here.
        ''' Its selection events are also driven by the WinForms Selecting and SelectedIndexChanged
        ''' notifications.
        ''' </summary>
        Private _syncing As Boolean
        Private _lastPage As XtraTabPage
        Private ReadOnly _images As New ImageList()

        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
            ImageList = _images
        End Sub

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
        Public ReadOnly Property AppearancePage As New PageAppearance

        Public Property SelectedTabPage As XtraTabPage
            Get
                ' Before the control has a handle Mono selects no page: the first shown page is the selected one,
                ' or the first page when every page is hidden.
                If SelectedTab Is Nothing Then Return If(MyBase.TabPages.Count > 0, TryCast(MyBase.TabPages(0), XtraTabPage), TabPages.FirstOrDefault())
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value Is Nothing OrElse Not MyBase.TabPages.Contains(value) Then Return
                SelectedTab = value
                If SelectedTabPage IsNot _lastPage Then RaiseChanged()
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        Friend Sub SyncPages()
            Dim keep As XtraTabPage = SelectedTabPage
            _syncing = True
            Try
                Dim shown As New List(Of TabPage)
                For Each p In TabPages
                    If p.PageVisible Then shown.Add(p)
                Next
                Dim current As List(Of TabPage) = MyBase.TabPages.Cast(Of TabPage)().ToList()
                If Not current.SequenceEqual(shown) Then
                    For Each p In current.Except(shown)
                        MyBase.TabPages.Remove(p)
                    Next
                    For i As Integer = 0 To shown.Count - 1
                        If i >= MyBase.TabPages.Count OrElse MyBase.TabPages(i) IsNot shown(i) Then
                            If MyBase.TabPages.Contains(shown(i)) Then MyBase.TabPages.Remove(shown(i))
                            MyBase.TabPages.Insert(i, shown(i))
                        End If
                    Next
                End If
                For Each p In TabPages
                    RefreshImage(p)
                Next
                If keep IsNot Nothing AndAlso shown.Contains(keep) Then SelectedTab = keep
            Finally
                _syncing = False
            End Try
            If SelectedTabPage IsNot _lastPage Then RaiseChanged()
        End Sub

        Friend Sub RefreshImage(p As XtraTabPage)
            Dim img As Image = p.ImageOptions.GetImage()
            If img Is Nothing Then Return
            Dim key As String = "p" & System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(p).ToString()
            If _images.Images.ContainsKey(key) Then _images.Images.RemoveByKey(key)
            _images.Images.Add(key, img)
            p.ImageKey = key
        End Sub

        Private Sub RaiseChanged()
            Dim prev As XtraTabPage = _lastPage
            _lastPage = SelectedTabPage
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, _lastPage))
        End Sub

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If _syncing OrElse e.Cancel OrElse e.TabPage Is _lastPage Then Return
            Dim args As New TabPageChangingEventArgs(_lastPage, TryCast(e.TabPage, XtraTabPage))
            RaiseEvent SelectedPageChanging(Me, args)
            e.Cancel = args.Cancel
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _syncing AndAlso SelectedTabPage IsNot _lastPage Then RaiseChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

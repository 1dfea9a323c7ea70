' A dialog for picking one resource from a gallery and editing notes. The caller sets ResId, Notes
' and IsNewItem before showing it, and reads ResId, ResName and Notes back after it closes. On
' load it fetches the company's resources, fills the gallery's first group and checks the item
' whose id matches ResId. Checking an item or pressing OK returns OK, Cancel returns Cancel, and
' Delete returns Abort.
Option Strict On
Public Class ResourceSelectFrm
    Public ResId As Integer = -1
    Public ResName As String = ""
    Public Notes As String = ""
    ''' <summary>
    ''' When True, the Delete button is hidden, so Abort can only come back for an existing item.
    ''' </summary>
    Public IsNewItem As Boolean = True
    Private Sub ResourceSelectFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtNotes.Text = Notes
        If IsNewItem Then
            btnDelete.Visible = False
        End If
        LoadResource()
    End Sub
    Private Sub LoadResource()
        Try
            Dim list As List(Of Model.POS.Resource)
            Using client As New WCFReference.WCFServiceProvider
                list = client.channel.POSResourceList(CurrentUser.CurrentCompany.CompanyId, False)
            End Using
            Dim seletedGroup As DevExpress.XtraBars.Ribbon.GalleryItem = Nothing
            ' The first image in ImageCollection1 is used for every resource that has no photo.
            Dim img As Image = ImageCollection1.Images.Item(0)
            For Each res As Model.POS.Resource In list
                Dim grpIt As New DevExpress.XtraBars.Ribbon.GalleryItem With {
                    .Caption = res.ResourceName,
                    .Value = res.ResourceId
                }
                If res.Photo Is Nothing Then
                    grpIt.Image = img
                Else
                    grpIt.Image = DrawingHelper.Byte2Image(res.Photo)
                End If
                galResources.Gallery.Groups(0).Items.Add(grpIt)
                ' If two resources share an id equal to ResId, the later one in the list is the
                ' one checked.
                If res.ResourceId = ResId Then seletedGroup = grpIt
            Next
            If seletedGroup IsNot Nothing Then
                galResources.Gallery.SetItemCheck(seletedGroup, True)
            End If
            ' The handler is added after the preselection, so checking that item cannot close the
            ' form.
            AddHandler galResources.Gallery.ItemCheckedChanged, AddressOf GalleryControlGallery1_ItemCheckedChanged
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub GalleryControlGallery1_ItemCheckedChanged(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemEventArgs)
        ' Any change of the checked item acts as OK, so a single click on an item closes the
        ' dialog.
        btnOK_Click(Nothing, Nothing)
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' If no item is checked, ResId and ResName keep the caller's values, but Notes is still
        ' updated.
        If galResources.Gallery.GetCheckedItem Is Nothing = False Then
            ResId = CInt(galResources.Gallery.GetCheckedItem.Value)
            ResName = galResources.Gallery.GetCheckedItem.Caption
        End If
        Notes = txtNotes.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
End Class

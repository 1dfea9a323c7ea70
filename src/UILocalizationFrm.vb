' Lets a user edit translated resource strings for one application language and save them. On load
' the language lookup is filled and set to the current language, and BindData fetches that
' language's resources from the WCF service into a BindingList bound to the grid. Changing the
' language or clicking refresh reloads the list, discarding unsaved edits. Grid edits flag their
' row as changed. Save then sends the list back and reloads the global resource cache.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports LORSAZO.Model

Public Class UILocalizationFrm
    ''' <summary>
    ''' Shared by BindData and Save; each reload replaces it, so Save always sends the most recently
    ''' loaded list.
    ''' </summary>
    Dim lst As BindingList(Of Model.Utility.Resource)
    Public Property ResGroup As String = ""

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
    End Sub

    Private Sub LocalizeMe()
        SetRes(Me.btnCancel, "Cancel", "")
        SetRes(Me.btnSave, "Save", "")
        SetRes(Me.lblLanguage, "Language", ":")
        SetRes(Me.colResKey, "ResKey", "")
        SetRes(Me.colResValue, "ResValue", "")
    End Sub

    Private Sub InitializeControls()
        Try
            Me.ddlLanguage.FillLookup(Model.Common.LookupTypeEnum.AppLanguages, False, "", True, True, -1, -1, "")

            ' Setting EditValue can raise EditValueChanged, which calls BindData before the Load
            ' handler calls it again.
            Me.ddlLanguage.EditValue = CurrentLanguage.LanguageId

            Me.colResKey.SetColor(Model.Common.ThemeColorType.Footer)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub BindData()
        Try
            If Me.ddlLanguage.EditValue IsNot Nothing Then
                Using _provider As New WCFReference.WCFServiceProvider
                    ' Returns a new list for the selected language id, so edits made to the
                    ' previous list are dropped.
                    lst = _provider.Channel.ResourceList(CInt(Me.ddlLanguage.EditValue))
                    Me.grdTranslation.DataSource = lst
                End Using

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub Save()
        Try
            If Not IsValidForm() Then Exit Sub

            Using _provider As New WCFReference.WCFServiceProvider
                ' The whole list is sent; rows edited in the grid carry HasChanged so they can be
                ' told apart.
                _provider.Channel.ResourceSave(lst)
            End Using

            Me.grdTranslation.DataSource = lst
            ' Reloads cached resources so the saved translations take effect in the running
            ' application.
            Res.GetAllResources()

            XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfully", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Setting DialogResult on a modally shown form closes it and reports success to the
            ' caller.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
    End Sub

    Private Function IsValidForm() As Boolean
        Me.err.ClearErrors()

        ' A selected language is the only validation rule; resource values are not checked.
        If Me.ddlLanguage.EditValue Is Nothing Then
            Me.err.SetError(Me.ddlLanguage, Res.GetRes("RequiredField", ""))
        End If

        Return Not Me.err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindData()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Save()
    End Sub


    Private Sub ddlTranslationType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ddlLanguage_EditValueChanged(sender As Object, e As EventArgs) Handles ddlLanguage.EditValueChanged
        BindData()
    End Sub

    Private Sub grdTranslation_Click(sender As Object, e As EventArgs) Handles grdTranslation.Click

    End Sub

    Private Sub grdView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdView.CellValueChanged
        ' The edited cell belongs to the focused row, which is cast to Resource to mark it for
        ' saving.
        Dim row = CType(Me.grdView.GetFocusedRow(), Model.Utility.Resource)
        row.HasChanged = True
    End Sub
End Class

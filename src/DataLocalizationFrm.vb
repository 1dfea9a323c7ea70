' Shows records of one translation type with their default names beside editable translations for
' one language, loaded from and saved to a WCF service. On load the two lookups are filled and a
' fetch is attempted; after that, changing either lookup or clicking refresh fetches again. All
' fetches, grid edits and saves share the one list in lst. Grid edits mark the edited row as
' changed, and Save sends the whole list back with the current user's id.
Imports System.ComponentModel
Imports LORSAZO.Model
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Base

Public Class DataLocalizationFrm
    ''' <summary>
    ''' Set only by BindData and bound to the grid, so grid edits change these objects and Save
    ''' sends the same instance.
    ''' </summary>
    Dim lst As BindingList(Of Model.Utility.Translation)
    Public Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
    End Sub

    Private Sub LocalizeMe()
        btnCancel.SetRes("Cancel", "")
        btnSave.SetRes("Save", "")
        lblLanguage.SetRes("Language", ":")
        lblDataType.SetRes("DataType", ":")
        colRecordId.SetRes("Id", "")
        colRecordName.SetRes("Default", "")
        colTranslation.SetRes("Translation", "")
    End Sub

    Private Sub InitializeControls()
        Try
            ddlTranslationType.FillLookup(Common.LookupTypeEnum.TranslationType, False, "", True, True, -1, -1, "")
            ddlLanguage.FillLookup(Common.LookupTypeEnum.Language, False, "", True, True, -1, -1, "")

            ThemeColorsMdl.SetColor(colRecordId, Common.ThemeColorType.Gray)
            ThemeColorsMdl.SetColor(colRecordName, Common.ThemeColorType.Gray)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BindData()
        Try
            ' A fetch needs both lookups set; otherwise the grid keeps whatever list it showed
            ' before.
            If ddlTranslationType.EditValue IsNot Nothing AndAlso ddlLanguage.EditValue IsNot Nothing Then
                Using service As New WCFReference.WCFServiceProvider
                    ' CInt throws on a value that is not numeric, and the Catch below shows that
                    ' as a message.
                    lst = service.channel.TranslationList(CInt(ddlTranslationType.EditValue), CInt(ddlLanguage.EditValue))
                    grdTranslation.DataSource = lst
                End Using
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Save()
        Try
            ' Uses the same two checks as BindData, but here a missing value is shown to the user
            ' instead of being silently skipped.
            If Not IsValidForm() Then Exit Sub
            Using service As New WCFReference.WCFServiceProvider
                service.channel.TranslationSave(lst, CurrentUser.UserId)
            End Using
            ' Binds the same list again after the save instead of fetching it from the service.
            grdTranslation.DataSource = lst
            DevExpress.XtraEditors.XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfully"), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Function IsValidForm() As Boolean
        ' Clears errors from an earlier attempt, so only the current check decides HasErrors.
        err.ClearErrors()
        If ddlTranslationType.EditValue Is Nothing Then err.SetError(ddlTranslationType, Res.GetRes("RequiredField", ""))
        If ddlLanguage.EditValue Is Nothing Then err.SetError(ddlLanguage, Res.GetRes("RequiredField", ""))
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeControls()
        BindData()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save()
    End Sub

    Private Sub ddlTranslationType_EditValueChanged(sender As Object, e As EventArgs) Handles ddlTranslationType.EditValueChanged
        BindData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        BindData()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub ddlLanguage_EditValueChanged(sender As Object, e As EventArgs) Handles ddlLanguage.EditValueChanged
        BindData()
    End Sub

    Private Sub grdView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdView.CellValueChanged
        ' Marks the focused row, on the grounds that a cell edit happens in the focused row; the
        ' guard skips the case where no row has focus.
        If grdView.GetFocusedRow() IsNot Nothing Then
            DirectCast(grdView.GetFocusedRow(), Model.Utility.Translation).HasChanged = True
        End If
    End Sub

End Class

' Lets the user edit the current company's configuration entries in a grid. On load it fills the
' module and config-type lookups, then fetches the list from the WCF service and binds it. Save
' sends the whole bound list back and reloads it.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports LORSAZO.Model.Common

Public Class ConfigListFrm
    ''' <summary>
    ''' Shared by load and save, and replaced on each reload; it stays Nothing if the first fetch
    ''' fails.
    ''' </summary>
    Private lst As BindingList(Of LORSAZO.Model.Common.Config)

    Public Sub New()

        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        colModule.SetRes("Module", "")
        colTypeName.SetRes("Type", "")
        colValue.SetRes("Value", "")
        btnSave.SetRes("Save", "")
        btnCancel.SetRes("Cancel", "")
        Me.SetRTL()
    End Sub
    Private Sub ConfigListFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ddlModule.FillLookup(Model.Common.LookupTypeEnum.ModuleType, False, "", "", "LookupName")
        ddlConfigType.FillLookup(Model.Common.LookupTypeEnum.ConfigType, False, "", "", "LookupName")

        colTypeName.SetColor(Model.Common.ThemeColorType.AlternativeColor)
        colConfigDescription.SetColor(Model.Common.ThemeColorType.AlternativeColor)

        BindData()
    End Sub
    Private Sub BindData()
        Try
            Using client As New WCFReference.WCFServiceProvider
                lst = client.channel.ConfigList(CurrentUser.CurrentCompany.CompanyId, False)
            End Using
            ' Each reload binds a new list, so any unsaved grid edits are discarded.
            grdList.DataSource = lst
            grdvList.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Using client As New WCFReference.WCFServiceProvider
                client.channel.ConfigSave(lst, CurrentUser.UserId)
            End Using
            ' The success message appears only if both the save and the reload succeed.
            BindData()
            XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfully", ""), Me.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closes without saving, which drops any edits held in lst.
        Me.Close()
    End Sub
End Class

' Loads the current company's document numbering entries from the WCF service into a grid, where
' the user edits them in place, then sends the whole list back on Save. The field lst is shared:
' BindData replaces it on each load, and Save posts that same bound list, then reloads.
Imports System.ComponentModel
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Imports DevExpress.XtraEditors
Public Class DocNumListFrm
    ''' <summary>
    ''' Set only by BindData; grid edits change this list directly.
    ''' </summary>
    Dim lst As BindingList(Of DocNum)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetRes(Me, "DocumentNumbering", "")
        SetRes(colModule, "Module", "")
        SetRes(colTypeName, "Type", "")
        SetRes(colDigits, "Digits", "")
        SetRes(colNextNumber, "NextNumber", "")
        SetRes(colPrefix, "Prefix", "")
        SetRes(colPreview, "Preview", "")
        SetRes(colSuffix, "Suffix", "")
        SetRes(btnSave, "Save", "")
        SetRes(btnCancel, "Cancel", "")
        SetRTL(Me)

    End Sub

    Private Sub DocNumListFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ddlModule.FillLookup(LookupTypeEnum.DocNumTypeGrp, False, "", "", "LookupName")
        ddlDocNumType.FillLookup(LookupTypeEnum.DocNumType, False, "", "", "LookupName")
        SetColor(colTypeName, ThemeColorType.Large)
        SetColor(colPreview, ThemeColorType.Medium)

        BindData()
    End Sub

    Private Sub BindData()
        Try
            Using clnt = New WCFServiceProvider
                ' Only the returned list is kept once the channel closes at End Using.
                lst = clnt.channel.DocNumList(CurrentUser.CurrentCompany.CompanyId)
            End Using
            grdList.DataSource = lst
            grdvList.ExpandAllGroups()
        Catch ex As Exception
            ' Errors are shown, not rethrown, so the form stays open.
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Using ClientProvider As New WCFServiceProvider
                ClientProvider.channel.DocNumSave(lst, CurrentUser.UserId)
            End Using

            ' The success message appears only if both the save and this reload succeed.
            BindData()
            XtraMessageBox.Show(Res.GetRes("DataSavedSuccessfully", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class

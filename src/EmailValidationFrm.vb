' Loads the company's "crProspect" email list from the WCF service into a grid, validates each
' unvalidated address locally, and sends the results back. Refresh must run first, since it fills
' lstData and enables Start. Start and Stop share the StopValidation flag, and the progress
' helpers pump the message queue so Stop can be clicked mid-run. Save sends only validated,
' unsaved rows, then empties the list.
Imports LORSAZO.Model.Common
Imports LORSAZO.EmailValidator


Public Class EmailValidationFrm

    ''' <summary>
    ''' Bound directly to grdData, so edits to its items show in the grid after RefreshDataSource.
    ''' </summary>
    Private lstData As List(Of EmailValidation)

    ''' <summary>
    ''' Set by btnStop and read by the loop in btnStart after each item.
    ''' </summary>
    Private StopValidation As Boolean = False

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click

        Try

            btnStop.Enabled = False
            btnSave.Enabled = False

            Application.DoEvents()

            Using _WCF As New WCFReference.WCFServiceProvider
                lstData = _WCF.channel.EmailValidationList(PublicMdl.CurrentUser.CurrentCompany.CompanyId, "crProspect")

            End Using

            grdData.DataSource = lstData
            grdData.RefreshDataSource()

            btnStart.Enabled = True

        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try

    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        Dim objEValidator As EmailValidatorCore

        Dim result As EmailValidationResult
        Try
            objEValidator = New EmailValidatorCore

            StopValidation = False

            btnStart.Enabled = False
            btnStop.Enabled = True

            ProgressStart()

            ' ToList takes a snapshot of the filter, so setting IsValidated inside the loop does
            ' not change what is enumerated.
            For Each itm As EmailValidation In lstData.Where(Function(x) Not x.IsValidated).ToList
                objEValidator.Validate(itm.Email, result)
                itm.EmailValidationStatusId = result
                itm.IsValidated = True

                ProgressIncrement()

                ' Checked after the current item is finished, so Stop never leaves a row
                ' half-updated.
                If StopValidation Then Exit For

            Next

            ProgressFinish()

            btnStart.Enabled = True
            btnStop.Enabled = False
            btnSave.Enabled = True

            ' Counts every validated row in the list, including rows that were already validated
            ' before this run.
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("({0}) emails validated successfully.", lstData.Where(Function(x) x.IsValidated).Count), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            SMessage.Show(ex, "")

        Finally
            ' Also runs after a normal finish; hiding the bar twice has no further effect.
            ProgressFinish()

        End Try

    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click

        Try
            btnStart.Enabled = True
            btnStop.Enabled = False
            ' Save is enabled here and when the validation loop ends.
            btnSave.Enabled = True
            StopValidation = True

            prgBar.Visible = False

        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click


        Dim intValidated As Integer
        Try

            btnStart.Enabled = False
            btnStop.Enabled = False
            btnSave.Enabled = False
            prgBar.Visible = False

            Application.DoEvents()

            Using _WCF As New WCFReference.WCFServiceProvider
                ' Only rows that are validated and not yet saved are sent.
                _WCF.channel.EmailValidationSave(PublicMdl.CurrentUser.CurrentCompany.CompanyId, "crProspect", lstData.Where(Function(x) (Not x.IsSaved) And x.IsValidated).ToList)

            End Using

            ' Uses the same filter as the list sent above, so the message reports the rows just
            ' submitted.
            intValidated = lstData.Where(Function(x) (Not x.IsSaved) And x.IsValidated).Count

            ' Emptying the list means Refresh is needed before the next run.
            lstData.Clear()
            grdData.RefreshDataSource()

            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("({0}) emails saved successfully.", intValidated), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            SMessage.Show(ex, "")

        End Try

    End Sub

    Private Sub ProgressStart()
        prgBar.Visible = True
        prgBar.EditValue = 0
        ' The maximum is the whole list, not just the pending rows. For example, with 10 rows of
        ' which 4 are done, the bar stops at 6 of 10.
        prgBar.Properties.Maximum = lstData.Count
        Application.DoEvents()

    End Sub

    Private Sub ProgressFinish()
        prgBar.Visible = False
        Application.DoEvents()

    End Sub

    Private Sub ProgressIncrement()
        prgBar.EditValue = CInt(prgBar.EditValue) + 1
        grdData.RefreshDataSource()

        ' Lets a Stop click be handled between items.
        Application.DoEvents()

    End Sub

    Private Sub EmailValidationFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ddlEmailValidationStatus.FillLookup(LookupTypeEnum.EmailValidationStatus, False, True, "", True, -1, -1, "")

    End Sub
End Class

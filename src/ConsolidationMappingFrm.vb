' Lets the user map each account of a chosen secondary company's chart of accounts onto an account
' of the master chart. On load the master tree is filled with company id -1. Picking a company in
' the selector fills the secondary tree. Double-clicking a master node writes that account onto
' the focused secondary node, and double-clicking a secondary node clears its mapping. NeedSave
' and the remembered company id and name let a company switch offer to save or to restore the
' selector, and Save sends the whole secondary list to the service.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports LORSAZO.Model.Common
Imports LORSAZO.Model.Finance

Public Class ConsolidationMappingFrm

    ''' <summary>
    ''' Stays -1 until a company is loaded; the selector handler compares against it to skip a
    ''' reload and to put the selector back after Cancel or a failed save.
    ''' </summary>
    Private SecondaryCompanyId As Integer = -1
    Private SecondaryCompanyName As String = ""
    ''' <summary>
    ''' Set by either double-click edit; cleared by a successful save or when another company is
    ''' loaded.
    ''' </summary>
    Private NeedSave As Boolean = False

    Private dragAccountId As Integer = -1
    Private dragAccountName As String = ""

    Private Sub ConsolidationSetupFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ControlsExtensions.InitiateTreeList(trvMaster)
        ControlsExtensions.InitiateTreeList(trvSecondary)

        Dim CompanyCloneList As List(Of CompanyClone)

        Using x As New WCFReference.WCFServiceProvider
            CompanyCloneList = x.channel.CompanyCloneList(-1)
        End Using

        ' The copy button stays enabled only while the fnAccount entry reports IsAllowed.
        If CompanyCloneList.Find(Function(x) x.EntityCode = "fnAccount").IsAllowed = False Then
            btnCopy.Enabled = False
        End If

        ThemeColorsMdl.SetColor(colSecondaryAccountName, ThemeColorType.Primary)

        LoadCOA(trvMaster, -1)
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' A Nothing result means no branch was picked, so nothing is copied.
        Dim result As QBrowseResult = QBrowse.ShowListView(ListType.Branch, -1, -1, -1, -1, True)
        If result IsNot Nothing Then
            'Copy account setup from company
            Using x As New WCFReference.WCFServiceProvider
                x.channel.CompanyClone(result.QValue, -1, "fnAccount")
            End Using

            ' Disabling the button stops a second copy in this form session; the master tree is
            ' then reloaded so the copied accounts appear.
            btnCopy.Enabled = False

            LoadCOA(trvMaster, -1)
            XtraMessageBox.Show(Res.GetRes("CompanySetupCopiedSuccessfully", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnConsolidationCOA_Click(sender As Object, e As EventArgs) Handles btnConsolidationCOA.Click
        FormsHelper.OpenTreeListForm("fnAccountConsolidation", ListType.AccountConsolidation, "COA Consolidation", False, -1, -1)
    End Sub

    Private Sub qbSecondaryCompany_ValueChanged() Handles qbSecondaryCompany.EditValueChanged
        If qbSecondaryCompany.EditValue <> -1 Then
            ' The selector already shows the loaded company, as after switching it back below.
            If qbSecondaryCompany.EditValue = SecondaryCompanyId Then Exit Sub

            If NeedSave = True Then
                ' No falls through and loads the new company, dropping the edits; Yes saves first;
                ' a failed Yes or a Cancel restores the previous company.
                Select Case XtraMessageBox.Show(String.Format("Do you want to save you changes to '{0}'", SecondaryCompanyName), ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                    Case Windows.Forms.DialogResult.No
                    Case Windows.Forms.DialogResult.Yes
                        If Save() = False Then
                            qbSecondaryCompany.EditValue = SecondaryCompanyId
                            Exit Sub
                        End If
                    Case Windows.Forms.DialogResult.Cancel
                        qbSecondaryCompany.EditValue = SecondaryCompanyId
                        Exit Sub
                End Select
            End If

            NeedSave = False
            SecondaryCompanyId = qbSecondaryCompany.EditValue
            SecondaryCompanyName = qbSecondaryCompany.QBText

            LoadCOA(trvSecondary, SecondaryCompanyId)
        End If
    End Sub

    ''' <summary>
    ''' Binds the service's flat account list as a self-referencing tree through ParentId and
    ''' AccountId; both callers pass the company id explicitly.
    ''' </summary>
    Private Sub LoadCOA(trv As DevExpress.XtraTreeList.TreeList, Optional CompanyId As Integer = -2)
        Dim _AccountList As List(Of AccountMini)

        Using x As New WCFReference.WCFServiceProvider
            _AccountList = x.channel.AccountConsolidationList(CompanyId)
        End Using

        trv.ParentFieldName = "ParentId"
        trv.KeyFieldName = "AccountId"
        trv.Columns(0).FieldName = "AccountName"
        trv.ImageIndexFieldName = "ImageIndex"

        ' Replacing DataSource discards any unsaved edits already in the tree.
        trv.DataSource = _AccountList

        trv.ExpandAll()
    End Sub

    Private Sub trvMaster_DoubleClick(sender As Object, e As EventArgs) Handles trvMaster.DoubleClick
        If trvSecondary.FocusedNode IsNot Nothing Then

            ' Only secondary accounts at level 5 or deeper can be mapped; for example, a level 3
            ' header gets a warning and stays unchanged.
            If CInt(trvSecondary.FocusedNode.GetValue("AccountLevel")) < 5 Then
                XtraMessageBox.Show("No need to map account headers.", ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If trvMaster.FocusedNode IsNot Nothing Then
                'CopyDragdValue
                dragAccountId = CInt(trvMaster.FocusedNode.GetValue("AccountId"))
                dragAccountName = CStr(trvMaster.FocusedNode.GetValue("AccountName"))

                ' The values go into the bound AccountMini row, and HasChanged marks it as edited.
                trvSecondary.FocusedNode.SetValue("ConsolidationAccountId", dragAccountId)
                trvSecondary.FocusedNode.SetValue("ConsolidationAccountName", dragAccountName)
                trvSecondary.FocusedNode.SetValue("HasChanged", True)

                NeedSave = True
            End If
        End If
    End Sub

    Private Sub trvSecondary_DoubleClick(sender As Object, e As EventArgs) Handles trvSecondary.DoubleClick
        If trvSecondary.FocusedNode IsNot Nothing Then
            ' A cleared mapping is stored as id -1 with an empty name.
            trvSecondary.FocusedNode.SetValue("ConsolidationAccountId", -1)
            trvSecondary.FocusedNode.SetValue("ConsolidationAccountName", "")
            trvSecondary.FocusedNode.SetValue("HasChanged", True)

            NeedSave = True
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Save()
    End Sub

    Private Function Save() As Boolean
        Try
            ' DataSource is Nothing until a secondary company is loaded; in that case Save warns
            ' and returns False by default.
            Dim MappingList As List(Of AccountMini) = trvSecondary.DataSource

            If MappingList IsNot Nothing Then
                Using x As New WCFReference.WCFServiceProvider
                    ' Sends every row, changed or not, then clears every HasChanged flag.
                    x.channel.AccountConsolidationSave(MappingList)
                End Using

                For Each itm As AccountMini In MappingList
                    itm.HasChanged = False
                Next

                NeedSave = False
                XtraMessageBox.Show(Res.GetRes("MappingSavedSuccessfully", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            Else
                XtraMessageBox.Show(Res.GetRes("NoChangesFound", ""), ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            ' Returning False keeps the selector on the previous company when the save was
            ' requested from a company switch.
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function
End Class

Imports DevExpress.XtraEditors
Imports LORSAZO.WCFReference

Public Class CopyrightFooterCtrl
    Public Sub LoadInfo(ByVal handleTheme As Boolean)
        Try
            ' Skipped in the designer so that none of the runtime lookups run there.
            If Not Me.DesignMode Then
                If ThemeColors() = "Dark" Then
                    ' The logo changes only when the theme is Dark and the caller asks for it;
                    ' otherwise the designed image stays.
                    If handleTheme Then
                        Me.picLogo.Image = My.Resources.cmplogo_w
                    End If
                End If
                System.Windows.Forms.Application.DoEvents()


                Dim S As String = String.Format(GetLocalRes("Version"), _
                         My.Application.Info.Version.Major, _
                         My.Application.Info.Version.Minor, _
                         My.Application.Info.Version.Build, _
                         My.Application.Info.Version.Revision)

                SetText(lblVersion, S)

                S = My.Application.Info.Copyright.Replace("YYYY", CStr(Today.Year))
                SetText(lblCopyright, S)


                Dim LicensedTo As String = ""
                If CurrentUser IsNot Nothing Then
                    LicensedTo = CurrentUser.LicensedTo
                Else
                    ' Without a current user, the licensee comes from the CompanyName setting read
                    ' through Reg.
                    LicensedTo = Reg.Get("CompanyName", "")
                End If
                LicensedTo = String.Format("This sotware is licensed to: {0}", LicensedTo)
                SetText(lblCompanyName, LicensedTo)
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
           XtraMessageBox.Show(ex.Message, Me.ProductName, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Delegate Sub dlgStr(ByVal lbl As LabelControl, ByVal txt As String)
    Public Sub SetText(ByVal lbl As LabelControl, ByVal txt As String)
        If lbl.InvokeRequired Then
            Dim d As New dlgStr(AddressOf SetText)
            lbl.Invoke(d, New Object() {lbl, txt})
        Else
            lbl.Text = txt
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
End Class

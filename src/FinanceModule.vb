' Looks up special accounts by type from a module-level list, which is fetched from the WCF
' service for the current company only while the list is Nothing.
Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference

Module FinanceModule
    Public lstSPAccounts As List(Of SPAccount)
    Public Function GetSpecialAccount(SPAccountCode As SPAccountTypeEnum) As SPAccount
        If IsNothing(lstSPAccounts) = True Then
            Using wcf As New WCFServiceProvider
                lstSPAccounts = wcf.channel.SPAccountList(CurrentUser.CurrentCompany.CompanyId)
            End Using
        End If

        ' Matches the enum member's name against SPAccountTypeCode and skips entries whose
        ' AccountId is -1.
        Dim sp = lstSPAccounts.Find(Function(x) x.AccountId <> -1 AndAlso x.SPAccountTypeCode = [Enum].GetName(GetType(SPAccountTypeEnum), SPAccountCode))
        ' With no match, callers get a placeholder with AccountId -1 and an empty name rather than
        ' Nothing.
        If IsNothing(sp) = True Then sp = New SPAccount With {.AccountId = -1, .AccountName = ""}
        Return sp
    End Function
End Module

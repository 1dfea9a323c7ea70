' Serves configuration values and DMSIntgConfig records from lists held on PublicMdl, calling the
' WCF service only when the list has no match. Each function searches its list first. On a miss it
' opens a WCFServiceProvider for one call, disposes it, and adds the result so later calls skip
' the service.
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.Common

Module Configurations
Public Function LORSAZOConfig(ByVal ConfigTypeName As String, Optional ByVal DefaultValue As String = "") As String
    Dim ConfigValue As String
    Dim ConfigEx As Boolean = PublicMdl.CachedConfigurations.Exists(Function(x As Model.Common.Config) x.ConfigTypeName = ConfigTypeName)
    If ConfigEx Then
        ConfigValue = PublicMdl.CachedConfigurations.Find(Function(x As Model.Common.Config) x.ConfigTypeName = ConfigTypeName).ConfigValue
        Return ConfigValue
    End If

    ConfigValue = ""
    Using ServiceProvider = New WCFServiceProvider
        ConfigValue = ServiceProvider.channel.ConfigValue(ConfigTypeName, PublicMdl.CurrentUser.CurrentCompany.CompanyId)
    End Using

    ' An empty reply is replaced by DefaultValue before caching, so the first caller's default
    ' sticks: a later call for the same name with another default still gets the first one.
    If ConfigValue = "" Then
        ConfigValue = DefaultValue
    End If

    PublicMdl.CachedConfigurations.Add(New Model.Common.Config With {.ConfigTypeName = ConfigTypeName, .ConfigValue = ConfigValue})
    Return ConfigValue
End Function


Public Function GetDMSIntgConfig(ByVal CompanyId As Integer, ByVal RefName As String) As Model.DMS.DMSIntgConfig
    Dim IntgConfigEx As Boolean = PublicMdl.CachedDSMConfigurations.Exists(Function(x As Model.DMS.DMSIntgConfig) x.CompanyId = CompanyId And x.TableName = RefName)
    If IntgConfigEx Then
        Return PublicMdl.CachedDSMConfigurations.Find(Function(x As LORSAZO.Model.DMS.DMSIntgConfig) x.CompanyId = CompanyId And x.TableName = RefName)
    End If

    Dim DMSIntgConfig As Model.DMS.DMSIntgConfig = Nothing
    Using ServiceProvider = New WCFServiceProvider
        DMSIntgConfig = ServiceProvider.channel.DMSIntgConfig(CompanyId, RefName)
    End Using

    ' A Nothing result is not cached, so a missing record reaches the service on every call.
    If Not DMSIntgConfig Is Nothing Then PublicMdl.CachedDSMConfigurations.Add(DMSIntgConfig)
    Return DMSIntgConfig
End Function

End Module

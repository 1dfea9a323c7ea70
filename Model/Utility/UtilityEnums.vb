Namespace Model.Utility

    ''' <summary>
    ''' Values run from 0 in order (AddNew = 0, Reports = 8).
    ''' </summary>
    Public Enum FavoriteType
        AddNew
        Dashboard
        List
        [Module]
        QuickSearch
        Scheduler
        Search
        Transactions
        Reports
        Definitions
    End Enum

    ''' <summary>
    ''' Starts at 1, so 0 names no size.
    ''' </summary>
    Public Enum IconSize
        Small = 1
        Medium = 2
        Large = 3
    End Enum

    Public Enum LanguageEnum
        En = 1
        Ar = 2
    End Enum

End Namespace

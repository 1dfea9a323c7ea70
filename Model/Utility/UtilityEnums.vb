Namespace Model.Utility

    Public Enum FavoriteType
        AddNew
        Dashboard
        List
        [Module]
        QuickSearch
        Scheduler
        Search
    End Enum

    Public Enum IconSize
        Large
        Medium
        Small
    End Enum

    Public Enum LanguageEnum
        En = 1
        Ar = 2
    End Enum

End Namespace

' Stand-in for DevExpress (DevExpress.Utils), which no registry here serves.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
End Namespace

' Fixed integer codes for browse view mode, print orientation and column display format.
Imports System

Public Enum QuickBrowseView
    ListView = 0
    TreeView = 1
End Enum
Public Enum PrintOrientation
    Landscape = 1
    Portrait = 2
End Enum
Public Enum ListColumnFormat
    None = 0
    Currency = 1
    Numeric = 2
    Percentage = 3
    [Date] = 4
    DateTime = 5
    Custom = 6
End Enum

' Stand-in for DevExpress editor enums of the lookup and list editors (not served by any registry here), on System.Windows.Forms.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ShowDropDown
        Never
        SingleClick
        DoubleClick
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum RadioGroupItemsLayout
        [Default]
        Column
        Flow
    End Enum
End Namespace

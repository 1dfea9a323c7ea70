' Builds the form, passes resource keys to its tab and buttons through SetRes, then calls SetRTL
' on the form and tab.
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class FAAcquisitionFrm

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates the controls it uses.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        btnCancel.SetRes("Cancel", "")
        btnSave.SetRes("Save", "")
    End Sub

End Class

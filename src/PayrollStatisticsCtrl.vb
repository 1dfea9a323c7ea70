' Shows payroll statistics of one type in a grid; LoadControl sets headers, integer formats and
' theme colors, and SetData binds the rows matching the given type.
Imports LORSAZO.Model.HR
Imports LORSAZO.Model.Common

Public Class PayrollStatisticsCtrl

    Private Sub LocalizeMe()

        colTotal.SetRes("Total", "")
        colWithIBAN.SetRes("WithIBAN", "")
        colWithoutIBAN.SetRes("WithoutIBAN", "")
        colEntityName.SetRes("Name", "")
    End Sub
    Public Property Title As String
        Set(value As String)
            lblTitle.Text = value
        End Set
        Get
            Return lblTitle.Text
        End Get
    End Property
    Public Sub SetData(lst As List(Of PayrollStatistics), Stype As String)

        ' Binds the lazy Where query rather than a list; only exact SType matches show, so no
        ' match gives an empty grid.
        grdData.DataSource = lst.Where(Function(x) x.SType = Stype)

    End Sub
    Public Sub LoadControl()
        LocalizeMe()

        colWithIBAN.FormatAsInteger(False)
        colWithoutIBAN.FormatAsInteger(False)
        colTotal.FormatAsInteger(False)

        lblTitle.SetColor(ThemeColorType.SECTION_HEADER)

        colEntityName.SetColor(ThemeColorType.GRID_COLUMN)
    End Sub

End Class

' Shows the caller's cart items in a read-only-style grid and closes with an OK result when the
' button is pressed.
Imports System.Windows.Forms
Imports LORSAZO.Model
Imports LORSAZO.Model.Inventory

Public Class POSProductsOutOfStockFrm
    ''' <summary>
    ''' Must be set before the form loads, because Load binds it to the grid.
    ''' </summary>
    Public lstPOSCart As List(Of TransItemMini)
    Private Sub POSProductsOutOfStockFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        GridView1.InitiateGridView(-1)

        colQtyAvailable.SetColor(Common.ThemeColorType.Required)
        colQtyRequired.SetColor(Common.ThemeColorType.Positive)

        GridControl1.DataSource = lstPOSCart
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Lets a ShowDialog caller see OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class

' Loads point-of-sale display and receipt options from stored settings into the form's switches,
' trackbars and text box, and lets the user change them. Trackbar changes resize the two preview
' labels live, and clicking a label restores its default size. Only OK writes the values back to
' the same keys they were read from; Cancel discards all edits.
Imports LORSAZO.Model.Common

Public Class POSOptionsFrm

    Private Sub POSOptionsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' All switches start on, so only an explicitly stored off value below turns one off.
        Me.chkProductsList.IsOn = True
        Me.chkPrintToPrinter.IsOn = True
        Me.chkTickSound.IsOn = True

        SetColor(Me.lblCategory, ThemeColorType.UIHover)
        SetColor(Me.lblProduct, ThemeColorType.UIHover)

        ' Any stored value other than "0" leaves the switch on.
        If Reg.Get("POSShowProducts", "1") = "0" Then Me.chkProductsList.IsOn = False
        If Reg.Get("POSPrintReceipt", "1") = "0" Then Me.chkPrintToPrinter.IsOn = False
        ' Tick sound is stored as "True"/"False" rather than "1"/"0", so it is read with CBool.
        If CBool(Reg.Get("POSTickSound", "False")) = False Then Me.chkTickSound.IsOn = False

        ' Assigning a trackbar value raises EditValueChanged, which also resizes the matching
        ' preview label.
        Me.trkCatWidth.Value = CInt(Reg.Get("POSCatWidth", "100"))
        Me.trkCatHeight.Value = CInt(Reg.Get("POSCatHeight", "100"))
        Me.trkProdWidth.Value = CInt(Reg.Get("POSProdWidth", "120"))
        Me.trkProdHeight.Value = CInt(Reg.Get("POSProdHeight", "120"))
        txtPOSCashDrawerCode.Text = Reg.Get("POSCashDrawerCode", "27,112,48,55,121")

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        If Me.chkProductsList.IsOn = True Then Reg.Set("POSShowProducts", "1") Else Reg.Set("POSShowProducts", "0")
        If Me.chkPrintToPrinter.IsOn = True Then Reg.Set("POSPrintReceipt", "1") Else Reg.Set("POSPrintReceipt", "0")
        ' The write format for each key must match the format its load reads.
        If Me.chkTickSound.IsOn = True Then Reg.Set("POSTickSound", "True") Else Reg.Set("POSTickSound", "False")

        Reg.Set("POSCatWidth", Me.trkCatWidth.Value.ToString)
        Reg.Set("POSCatHeight", Me.trkCatHeight.Value.ToString)
        Reg.Set("POSProdWidth", Me.trkProdWidth.Value.ToString)
        Reg.Set("POSProdHeight", Me.trkProdHeight.Value.ToString)

        Reg.Set("POSCashDrawerCode", txtPOSCashDrawerCode.Text)

        ' DialogResult is set before Close so the caller of ShowDialog receives OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub SetCatSize()
        Me.lblCategory.Size = New Size(Me.trkCatWidth.Value, Me.trkCatHeight.Value)
    End Sub

    Private Sub SetProdSize()
        Me.lblProduct.Size = New Size(Me.trkProdWidth.Value, Me.trkProdHeight.Value)
    End Sub

    ''' <summary>
    ''' One handler serves both trackbars, so a change to either one applies the current width and
    ''' height together.
    ''' </summary>
    Private Sub trkCatWidth_EditValueChanged(sender As Object, e As EventArgs) Handles trkCatWidth.EditValueChanged, trkCatHeight.EditValueChanged
        SetCatSize()
    End Sub

    Private Sub trkProdWidth_EditValueChanged(sender As Object, e As EventArgs) Handles trkProdWidth.EditValueChanged, trkProdHeight.EditValueChanged
        SetProdSize()
    End Sub

    Private Sub lblProduct_DoubleClick(sender As Object, e As EventArgs) Handles lblProduct.DoubleClick
        ' These 120s match the load defaults, and setting them resizes the preview through the
        ' trackbar handler.
        Me.trkProdWidth.Value = 120
        Me.trkProdHeight.Value = 120
    End Sub

    Private Sub lblCategory_Click(sender As Object, e As EventArgs) Handles lblCategory.Click
        Me.trkCatWidth.Value = 100
        Me.trkCatHeight.Value = 100
    End Sub

    Private Sub lnkCashDrawerCode_Click(sender As Object, e As EventArgs) Handles lnkCashDrawerCode.Click
        ' Opens the page with the system's default handler for the address.
        Process.Start("http://keyhut.com/popopen4.htm")
    End Sub
End Class

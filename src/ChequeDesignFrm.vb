' Lets the user lay out a cheque: it places five preview labels (amount, amount in words, payee,
' date and the SP text) over a background image on a panel sized from centimetres at 40 pixels per
' cm. Load runs InitializeControls and then BindDataRow, which fetches the design by _RecordId
' from the WCF service into obj, or creates a blank one when the id is -1. Labels are placed by
' dragging with the left mouse button, or nudged and resized with the arrow keys while the design
' name box has focus. Save copies the fields and the labels' pixel geometry back into obj, sends
' it to the service and keeps the returned id.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model.Common
Imports LORSAZO.WCFReference
Imports LORSAZO.DrawingHelper
Imports LORSAZO.FilesHelper
Public Class ChequeDesignFrm
    ''' <summary>
    ''' -1 marks an unsaved design: BindDataRow then builds a blank object, and Save sends -1 as
    ''' DesignId and replaces this with the id the service returns, so later saves reuse that id.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    ''' <summary>
    ''' The design being edited, shared by BindDataRow, Save and the geometry copy methods; it stays
    ''' Nothing until BindDataRow has run.
    ''' </summary>
    Dim obj As ChequeDesign = Nothing

    Sub New()
        InitializeComponent()
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub
    Private Sub LocalizeMe()
        SetRes(tabGeneral, "General")
    End Sub
    Private Sub InitializeControls()
        Try
            ' The list control is handed over before LoadControl so the bar has it when it loads
            ' the record.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            FormatAsDecimal(txtHeight, False)
            FormatAsDecimal(txtWidth, False)
            ' Picks the first format and previews today's date with it; BindDataRow runs
            ' afterwards and may replace the format with the stored one.
            ddlDateFormat.SelectedIndex = 0
            lblDate.Text = Format(Today, ddlDateFormat.Text)
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim row As ChequeDesign = Nothing
                Using comp As New WCFServiceProvider()
                    row = comp.channel.ChequeDesignRow(_RecordId)
                End Using
                ' When the service returns Nothing, the form and obj keep whatever they held
                ' before, with no message.
                If row IsNot Nothing Then
                    obj = row
                    txtDesignName.Text = obj.DesignName
                    ddlDateFormat.Text = obj.DateFormat
                    txtSPText.Text = obj.SPText
                    txtWidth.Value = obj.Width
                    txtHeight.Value = obj.Height
                    txtFontSize.Value = obj.FontSize
                    txtATextLineHeight.Value = obj.ATextLineHeight
                    ' The panel size follows from the stored centimetres, e.g. 17.5 cm gives 700
                    ' px. Setting txtWidth and txtHeight above already resizes it through their
                    ' change handlers.
                    PanelControl1.ContentImage = Byte2Image(obj.ChequeImage)
                    PanelControl1.Width = CMToPixel(obj.Width)
                    PanelControl1.Height = CMToPixel(obj.Height)
                    ' Label geometry is stored as raw pixel values, so it is restored as is, with
                    ' no cm conversion.
                    SetControlsValues()
                    DetailsBarCtl1.RecordInfo = obj.RecordInfo
                    Me.Text = obj.DesignName
                End If
            Else
                ' For a new design the labels keep their current positions, which
                ' GetControlsValues copies into this object on save.
                obj = New ChequeDesign
                Me.Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then Return False
            ' The id comes from _RecordId, not from obj, so after Reset the same object is sent as
            ' a new record.
            obj.DesignId = _RecordId
            obj.CompanyId = CurrentUser.CurrentCompany.CompanyId
            obj.DesignName = txtDesignName.Text
            obj.DateFormat = ddlDateFormat.Text
            obj.SPText = txtSPText.Text
            obj.Width = txtWidth.Value
            obj.Height = txtHeight.Value
            obj.FontSize = txtFontSize.Value
            obj.ATextLineHeight = txtATextLineHeight.Value
            ' Reads the labels' current pixel positions and sizes, so whatever was dragged or
            ' nudged is what gets saved.
            GetControlsValues()
            obj.ChequeImage = Image2Byte(PanelControl1.ContentImage)
            Using comp As New WCFServiceProvider()
                _RecordId = comp.channel.ChequeDesignSave(obj, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies Height, Width, Left and Top of each label into the matching obj fields in pixels.
    ''' SetControlsValues is its exact reverse.
    ''' </summary>
    Private Sub GetControlsValues()
        obj.AmountHeight = lblAmount.Height
        obj.AmountWidth = lblAmount.Width
        obj.AmountLeft = lblAmount.Left
        obj.AmountTop = lblAmount.Top

        obj.SPTextHeight = lblSPText.Height
        obj.SPTextWidth = lblSPText.Width
        obj.SPTextLeft = lblSPText.Left
        obj.SPTextTop = lblSPText.Top

        obj.ATextHeight = lblAmountText.Height
        obj.ATextWidth = lblAmountText.Width
        obj.ATextLeft = lblAmountText.Left
        obj.ATextTop = lblAmountText.Top

        obj.PayeeHeight = lblPayeeName.Height
        obj.PayeeWidth = lblPayeeName.Width
        obj.PayeeLeft = lblPayeeName.Left
        obj.PayeeTop = lblPayeeName.Top

        obj.DateHeight = lblDate.Height
        obj.DateWidth = lblDate.Width
        obj.DateLeft = lblDate.Left
        obj.DateTop = lblDate.Top
    End Sub
    Private Sub SetControlsValues()
        lblAmount.Height = obj.AmountHeight
        lblAmount.Width = obj.AmountWidth
        lblAmount.Left = obj.AmountLeft
        lblAmount.Top = obj.AmountTop

        lblSPText.Height = obj.SPTextHeight
        lblSPText.Width = obj.SPTextWidth
        lblSPText.Left = obj.SPTextLeft
        lblSPText.Top = obj.SPTextTop

        lblAmountText.Height = obj.ATextHeight
        lblAmountText.Width = obj.ATextWidth
        lblAmountText.Left = obj.ATextLeft
        lblAmountText.Top = obj.ATextTop

        lblPayeeName.Height = obj.PayeeHeight
        lblPayeeName.Width = obj.PayeeWidth
        lblPayeeName.Left = obj.PayeeLeft
        lblPayeeName.Top = obj.PayeeTop

        lblDate.Height = obj.DateHeight
        lblDate.Width = obj.DateWidth
        lblDate.Left = obj.DateLeft
        lblDate.Top = obj.DateTop

    End Sub
    ''' <summary>
    ''' The design name is the only required field; every other value is accepted as entered.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If txtDesignName.Text = "" Then err.SetError(txtDesignName, Res.GetRes("RequiredField"))
        Return err.HasErrors = False
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub
    ''' <summary>
    ''' Save reports success through e. On Save-and-New, Reset only clears the id and the title, so
    ''' the current values stay as a template for the next design.
    ''' </summary>
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub
    Private Sub Reset()
        _RecordId = -1
        Me.Text = Res.GetRes("[New]")
    End Sub

    ''' <summary>
    ''' Resets every label's border to Default so only the one clicked next shows the Simple border
    ''' that marks the selection.
    ''' </summary>
    Private Sub ClearControlsSelection()
        lblAmount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        lblAmountText.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        lblPayeeName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        lblDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        lblPayeeName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        lblSPText.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
    End Sub
    ''' <summary>
    ''' The label being edited, set on a left mouse press; it stays Nothing until then, which the
    ''' arrow-key methods check before acting.
    ''' </summary>
    Dim SelectedControl As LabelControl = Nothing
#Region "Drag and Drap"
    ''' <summary>
    ''' The point inside the label where the mouse was pressed; Point.Empty means no drag is in
    ''' progress.
    ''' </summary>
    Dim _Offset As Point = Point.Empty
    Private Sub lblAmount_MouseDown(sender As Object, e As MouseEventArgs) Handles lblPayeeName.MouseDown, lblDate.MouseDown, lblSPText.MouseDown, lblAmount.MouseDown, lblAmountText.MouseDown
        If e.Button = MouseButtons.Left Then
            ClearControlsSelection()
            SelectedControl = sender
            SelectedControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
            _Offset = New Point(e.X, e.Y)
            ' Moving focus to the design name box routes later arrow keys to
            ' txtDesignName_KeyDown, which moves or resizes the selected label.
            txtDesignName.Focus()
            SetControlProperties()
        End If
    End Sub
    Private Sub lblAmount_MouseUp(sender As Object, e As MouseEventArgs) Handles lblPayeeName.MouseUp, lblSPText.MouseUp, lblDate.MouseUp, lblAmount.MouseUp, lblAmountText.MouseUp
        _Offset = Point.Empty
    End Sub
    Private Sub lblAmount_MouseMove(sender As Object, e As MouseEventArgs) Handles lblPayeeName.MouseMove, lblSPText.MouseMove, lblDate.MouseMove, lblAmount.MouseMove, lblAmountText.MouseMove
        ' e is relative to the label, so moving the label by the pointer's distance from the grab
        ' point keeps that point under the cursor. Grabbed at (10,5) with the mouse now at (14,3),
        ' the label moves by (+4,-2).
        If _Offset <> Point.Empty Then
            Dim p As Control = DirectCast(sender, LabelControl)
            Dim pos As Point = p.Location
            pos.X += e.X - _Offset.X
            pos.Y += e.Y - _Offset.Y
            p.Location = pos
            SetControlProperties()
        End If
    End Sub
#End Region

#Region "Arrow Keys"
    ''' <summary>
    ''' Shows the selected label's name and its geometry in cm. For example, a Top of 80 px displays
    ''' as 2.00 cm.
    ''' </summary>
    Private Sub SetControlProperties()
        tblProp.Visible = True
        Select Case SelectedControl.Name
            Case Me.lblAmount.Name
                lblControlName.Text = "Amount:"
            Case Me.lblAmountText.Name
                lblControlName.Text = "Amount Words:"
            Case Me.lblDate.Name
                lblControlName.Text = "Date:"
            Case Me.lblPayeeName.Name
                lblControlName.Text = "Payee:"
            Case Me.lblSPText.Name
                lblControlName.Text = "SP Text:"
        End Select
        lblTop.Text = PixelToCM(CDec(SelectedControl.Top))
        lblLeft.Text = PixelToCM(CDec(SelectedControl.Left))
        lblWidth.Text = PixelToCM(CDec(SelectedControl.Width))
        lblHeight.Text = PixelToCM(CDec(SelectedControl.Height))

    End Sub
    Private Sub txtDesignName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDesignName.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                ' Only Shift alone resizes; since Modifiers must equal Shift exactly,
                ' Ctrl+Shift+arrow falls through to a move.
                If e.Modifiers = Keys.Shift Then
                    ResizeControl("Up")
                Else
                    MoveControl("Up")
                End If
            Case Keys.Down
                If e.Modifiers = Keys.Shift Then
                    ResizeControl("Down")
                Else
                    MoveControl("Down")
                End If
            Case Keys.Left
                If e.Modifiers = Keys.Shift Then
                    ResizeControl("Left")
                Else
                    MoveControl("Left")
                End If
            Case Keys.Right
                If e.Modifiers = Keys.Shift Then
                    ResizeControl("Right")
                Else
                    MoveControl("Right")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Moves the selected label one pixel per key press and then refreshes the cm readout.
    ''' </summary>
    Private Sub MoveControl(ByVal Dir As String)
        If SelectedControl Is Nothing Then Exit Sub
        Select Case Dir
            Case "Up"
                SelectedControl.Top = SelectedControl.Top - 1
            Case "Down"
                SelectedControl.Top = SelectedControl.Top + 1
            Case "Left"
                SelectedControl.Left = SelectedControl.Left - 1
            Case "Right"
                SelectedControl.Left = SelectedControl.Left + 1
        End Select

        SetControlProperties()

    End Sub
    ''' <summary>
    ''' Up and Down shrink or grow the height, Left and Right the width, by one pixel; the top-left
    ''' corner stays put.
    ''' </summary>
    Private Sub ResizeControl(ByVal Dir As String)
        If SelectedControl Is Nothing Then Exit Sub

        Select Case Dir
            Case "Up"
                SelectedControl.Height = SelectedControl.Height - 1
            Case "Down"
                SelectedControl.Height = SelectedControl.Height + 1
            Case "Left"
                SelectedControl.Width = SelectedControl.Width - 1
            Case "Right"
                SelectedControl.Width = SelectedControl.Width + 1
        End Select

        SetControlProperties()

    End Sub
#End Region

    Private Sub txtWidth_EditValueChanged(sender As Object, e As EventArgs) Handles txtWidth.EditValueChanged
        PanelControl1.Width = CMToPixel(txtWidth.Value)
    End Sub

    ''' <summary>
    ''' The Decimal product is converted implicitly to Integer with banker's rounding: 2.5125 cm
    ''' gives 100.5 and becomes 100.
    ''' </summary>
    Private Function CMToPixel(ByVal cm As Decimal) As Integer
        Return cm * 40
    End Function
    Private Function PixelToCM(ByVal px As Decimal) As String
        ' The # placeholders drop a leading zero, so 20 px gives 0.5 and shows as ".50 cm".
        Return Format(px / 40, "###,###.00") & " cm"
    End Function

    Private Sub txtHeight_EditValueChanged(sender As Object, e As EventArgs) Handles txtHeight.EditValueChanged
        PanelControl1.Height = CMToPixel(txtHeight.Value)
    End Sub

    Private Sub btnChequeImage_Click(sender As Object, e As EventArgs) Handles btnChequeImage.Click
        Dim Img As Image = BrowseImageFile()
        ' When BrowseImageFile returns Nothing, the current background stays.
        If Img IsNot Nothing Then
            PanelControl1.ContentImage = Img
        End If
    End Sub

    Private Sub txtSPText_EditValueChanged(sender As Object, e As EventArgs) Handles txtSPText.EditValueChanged
        ' Mirrors the SP text into its preview label as it is typed.
        lblSPText.Text = txtSPText.Text
    End Sub

    Private Sub ddlDateFormat_SelectedValueChanged(sender As Object, e As EventArgs) Handles ddlDateFormat.SelectedValueChanged
        ' Previews today's date in the chosen format string so the layout shows a realistic width.
        lblDate.Text = Format(Today, ddlDateFormat.Text)
    End Sub

    Private Sub txtFontSize_EditValueChanged(sender As Object, e As EventArgs) Handles txtFontSize.EditValueChanged
        ' Every label gets Tahoma at the chosen size. Only FontSize is saved, and setting it in
        ' BindDataRow triggers this handler, which restores the preview fonts.
        lblAmount.Font = New Drawing.Font("Tahoma", txtFontSize.Value)
        lblAmountText.Font = New Drawing.Font("Tahoma", txtFontSize.Value)

        lblDate.Font = New Drawing.Font("Tahoma", txtFontSize.Value)
        lblPayeeName.Font = New Drawing.Font("Tahoma", txtFontSize.Value)
        lblSPText.Font = New Drawing.Font("Tahoma", txtFontSize.Value)
    End Sub
End Class

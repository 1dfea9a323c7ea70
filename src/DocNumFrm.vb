''' <summary>
''' Edits one document-numbering record (code, digit count, prefix, next number, suffix) through the
''' details bar and a WCF service. On load, InitializeControls hands the bar the list control and
''' record id, then BindDataRow fetches the row, or titles the form as new when the id is -1. The
''' bar raises record changes and saves. Save validates, sends the fields with the current user id
''' and keeps the returned id, so later saves target the same record.
''' </summary>
Public Class DocNumFrm
    ''' <summary>
    ''' -1 marks an unsaved record. BindDataRow, Save and Reset all rely on this value.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        'Localize
        LocalizeMe()

        Me.SetRTL()
        tabGeneral.SetRTL()


    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        lblDocNoCode.SetRes("Code", ":")
        lblPrefix.SetRes("Prefix", ":")
        lblNextNumber.SetRes("NextNumber", ":")
    End Sub
    Private Sub InitializeControls()
        Try
            ' The list control is assigned before LoadControl so the bar has it when it loads the
            ' given record.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)
            txtDocNumCode.SetReqField()
            txtPrefix.SetReqField()
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    Private Sub BindDataRow()
        Try

            If _RecordId <> -1 Then
                Dim vDoc As Model.Common.DocNum
                Using wcfProxy As New LORSAZO.WCFReference.WCFServiceProvider
                    vDoc = wcfProxy.channel.DocNumRow(_RecordId)
                End Using
                ' If the service returns Nothing, the fields keep whatever values they already
                ' showed.
                If Not vDoc Is Nothing Then
                    txtDocNumCode.Text = vDoc.DocNumCode
                    txtDigits.EditValue = vDoc.Digits
                    txtPrefix.Text = vDoc.Prefix
                    txtNextNumber.EditValue = vDoc.NextNumber
                    txtSuffix.Text = vDoc.Suffix
                    DetailsBarCtl1.RecordInfo = vDoc.RecordInfo


                End If
            Else
                Me.Text = Res.GetRes("[New]")

            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub


    Private Function Save() As Boolean
        Try


            If Not IsValidForm() Then Return False

            Dim vDoc As New Model.Common.DocNum

            ' A new record is sent with id -1, and the id the service returns replaces _RecordId
            ' below.
            vDoc.DocNumId = _RecordId
            vDoc.DocNumCode = txtDocNumCode.Text
            vDoc.Digits = txtDigits.EditValue
            vDoc.Prefix = txtPrefix.Text
            vDoc.NextNumber = txtNextNumber.EditValue
            vDoc.Suffix = txtSuffix.Text

            Using wcfProxy As New LORSAZO.WCFReference.WCFServiceProvider
                _RecordId = wcfProxy.channel.DocNumSaveRow(vDoc, CurrentUser.UserId)
            End Using

            Return True
        Catch ex As Exception

            SMessage.Show(ex)
            Return False
        End Try

    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only code and prefix are required, matching the fields marked by SetReqField. Digits,
        ' next number and suffix may stay empty.
        If txtDocNumCode.Text = "" Then
            err.SetError(txtDocNumCode, Res.GetRes("RequiredField"))
        End If
        If txtPrefix.Text = "" Then
            err.SetError(txtPrefix, Res.GetRes("RequiredField"))
        End If

        Return Not err.HasErrors
    End Function
    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset only runs after a successful save, so a failed save keeps the entered values.
        If e.Succeded And e.SaveAndNew Then Reset()
    End Sub

    Private Sub Reset()
        _RecordId = -1
        ' Digits and next number are left as they were, so the preview can still format. Clearing
        ' prefix and suffix fires FormatPreview again.
        txtDocNumCode.Text = ""
        txtPrefix.Text = ""
        txtSuffix.Text = ""
        Me.Text = Res.GetRes("[New]")
    End Sub

    Private Sub txtPrefix_EditValueChanged(sender As Object, e As EventArgs) Handles txtDigits.EditValueChanged, txtPrefix.EditValueChanged, txtSuffix.EditValueChanged, txtNextNumber.EditValueChanged
        FormatPreview()
    End Sub

    Private Sub FormatPreview()
        ' The "D" format pads the number with zeros to the digit count. For example, prefix
        ' "INV-", next number 42, digits 5 and an empty suffix give "INV-00042".
        txtPreview.Text = String.Format("{0}{1}{2}", txtPrefix.Text, CInt(txtNextNumber.EditValue).ToString("D" & (CInt(txtDigits.EditValue).ToString)), txtSuffix.Text)
    End Sub
End Class

''' <summary>
''' Edits a single unit-of-measure record. On Load it points the details bar at the list control,
''' then asks the WCF service for the record to fill the code and name boxes and the caption.
''' _RecordId is the state everything shares: -1 stands for an unsaved record, and Save replaces it
''' with the id the service returns. The details bar drives the form through its events, switching
''' records or saving, and save-and-new clears the form back to -1.
''' </summary>
Public Class UOMFrm
    ''' <summary>
    ''' BindDataRow and Reset rely on -1 as the new-record marker.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL
        Me.tabGeneral.SetRTL
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General", "")
        lblCode.SetRes("Code", ":")
        lblName.SetRes("Name", ":")
    End Sub

    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            ' CurrentListControl is assigned first so the bar already has the list control when
            ' LoadControl runs for the current id.
            DetailsBarCtl1.LoadControl(_RecordId)
            Me.txtUOMCode.SetReqField
            Me.txtUOMName.SetReqField

        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim UOM As Model.Common.UOM = Nothing
                Using wcf As New WCFReference.WCFServiceProvider
                    UOM = wcf.channel.UOMRow(_RecordId)
                End Using
                ' When the service returns Nothing, the boxes and caption keep whatever they
                ' showed before.
                If Not IsNothing(UOM) Then
                    txtUOMCode.Text = UOM.UOMCode
                    txtUOMName.Text = UOM.UOMName
                    DetailsBarCtl1.RecordInfo = UOM.RecordInfo
                    Me.Text = UOM.UOMName
                End If
            Else
                Me.Text = Res.GetRes("[New]", "")
            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If
            
            Dim UOM As New Model.Common.UOM
            ' The id is sent along with the fields, so a new record goes out as -1.
            UOM.UOMId = _RecordId
            UOM.UOMCode = txtUOMCode.Text
            UOM.UOMName = txtUOMName.Text
                
            Using wcf As New WCFReference.WCFServiceProvider
                ' Storing the returned id means saving again from this form sends that id instead
                ' of -1.
                _RecordId = wcf.channel.UOMSave(UOM, CurrentUser.UserId)
            End Using
            
            Return True
        Catch ex As Exception
            SMessage.Show(ex, "")
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        ' Old errors are cleared first, so a field that has been filled in since the last attempt
        ' no longer blocks the save.
        err.ClearErrors()
        If txtUOMCode.Text = "" Then
            err.SetError(txtUOMCode, Res.GetRes("RequiredField", ""))
        End If
        
        ' Both fields are checked before returning, so both can be flagged at once, and text made
        ' only of spaces passes.
        If txtUOMName.Text = "" Then
            err.SetError(txtUOMName, Res.GetRes("RequiredField", ""))
        End If
        
        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' The form is cleared only after a successful save, so a failed save-and-new keeps the
        ' user's input.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub
    
    Private Sub Reset()
        _RecordId = -1
        txtUOMCode.Text=""
        txtUOMName.Text=""
        Me.Text = Res.GetRes("[New]", "")
    End Sub

End Class

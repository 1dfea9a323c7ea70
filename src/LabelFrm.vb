Imports LORSAZO.Model.Finance
Imports LORSAZO.WCFReference
Imports LORSAZO.PublicMdl

Public Class LabelFrm

    ''' <summary>
    ''' -1 marks an unsaved label: BindDataRow then shows the "[New]" caption, and Save sends -1 as
    ''' LabelId, after which the server's returned id replaces it.
    ''' </summary>
    Public _RecordId As Integer = -1
    'Default Constructor
    Public Sub New()
        'initialize the components
        InitializeComponent()
        'Custom Code Starts here......

        'to allow the changing of the language without restarting the application
        LocalizeMe()

        'this sub is for formatting the RTL/LTR
        Me.SetRTL

        Me.tabGeneral.SetRTL

    End Sub

    Private Sub LocalizeMe()



        tabGeneral.SetRes("General")
        lblDescription.SetRes("Description", ":")

    End Sub

    ''' <summary>
    ''' Handed to the details bar in InitializeControls, so it must be assigned before the form
    ''' loads.
    ''' </summary>
    Public lControl As ListCtl

    'Init Form
    Private Sub InitializeControls()
        Try
            ' The list control is set before LoadControl so the bar loads record -1 or a real id
            ' against the right list.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            Me.txtLabelName.SetReqField
        Catch ex As Exception
            ex.Show
        End Try
    End Sub
    'Bind Dataobject to Form fields
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then

                Dim fnLabel As fnLabel = Nothing
                'Retrieve Data from Server
                Using WCF As New WCFServiceProvider()
                    fnLabel = WCF.channel.LabelRow(_RecordId)
                End Using
                ' If the server returns nothing, the fields and caption keep their previous
                ' values.
                If Not fnLabel Is Nothing Then
                    With fnLabel
                        txtLabelName.Text = .LabelName
                        DetailsBarCtl1.RecordInfo = .RecordInfo
                        Me.Text = .LabelName
                    End With
                End If
            Else
                Me.Text = Res.GetRes("[New]")
            End If

        Catch ex As Exception
            ex.Show
        End Try

    End Sub

    Private Function Save() As Boolean
        Try


            If Not IsValidForm() Then
                Return False
            End If


            Dim fnLabel As New fnLabel
            fnLabel.LabelId = _RecordId
            fnLabel.CompanyId = CurrentUser.CurrentCompany.CompanyId
            fnLabel.LabelName = txtLabelName.Text

            Using WCF As New WCFServiceProvider()
                ' The id returned by the server replaces _RecordId, so a second Save from the same
                ' form updates that label instead of creating another.
                _RecordId = WCF.channel.LabelSave(fnLabel , CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            ex.Show
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        ' Only an exactly empty name is rejected; a name of spaces passes.
        If txtLabelName.Text = "" Then err.SetError(txtLabelName, Res.GetRes("RequiredField"))

        Return Not err.HasErrors
    End Function

#Region "Form Events"
    'Init Form
    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Controls are set up before binding so the details bar already has its list and record
        ' when the data arrives.
        InitializeControls()
        BindDataRow()
    End Sub

    'Get selected record id from list form
    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub


    'Save
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save

        e.Succeded = Save()

        ' The form is cleared only after a successful save with SaveAndNew set; a failed save
        ' keeps the entered text.
        If e.Succeded And e.SaveAndNew Then Reset()

    End Sub

    Private Sub Reset()

        ' Returning to -1 makes the next Save create a new label rather than overwrite the one
        ' just saved.
        _RecordId = -1
        txtLabelName.Text = ""

        Me.Text = Res.GetRes("[New]")

    End Sub

#End Region

End Class

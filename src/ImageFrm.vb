' Edits one SVG image record. On load, the details bar gets the list control and the current id,
' and then the record is fetched through the WCF service and displayed at the trackbar's size. The
' details bar drives navigation and saving. A save checks that an image is present, sends it to
' the service and keeps the id the service returns. The colour buttons and the colour editor
' recolour the shown SVG by cloning it with a new fill colour.
Imports LORSAZO.Model.Common
Imports DevExpress.Utils.Svg


Public Class ImageFrm
    ''' <summary>
    ''' An id of -1 marks a new record: BindDataRow then only sets the caption, and Save sends -1 as
    ''' the id.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        SetRTL(Me)
        SetRTL(tabGeneral)
    End Sub

    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
    End Sub

#Region "Initialization"
    Private Sub InitializeControls()
        Try
            ' The list control is assigned before LoadControl so that the bar has it when it loads
            ' the current id.
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

#End Region

    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then
                Dim t As IImage = Nothing
                Using ws As New WCFReference.WCFServiceProvider
                    t = ws.channel.ImageRow(_RecordId)
                End Using

                If t IsNot Nothing Then
                    ' This matches the current trkSize value.
                    SvgCtl1.SVGImageSize = trkSize.Value
                    SvgCtl1.SVGBytes = t.SVGImage
                    DetailsBarCtl1.RecordInfo = t.RecordInfo
                End If
            Else
                Text = Res.GetRes("[New]")
            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when validation fails or any exception occurs (the exception is shown to the
    ''' user), so the details bar's Save event reports failure.
    ''' </summary>
    Private Function Save() As Boolean
        Try
            If Not IsValidForm() Then
                Return False
            End If

            Dim o As New IImage
            o.ImageId = _RecordId
            o.SVGImage = SvgCtl1.SVGBytes
            Using ws As New WCFReference.WCFServiceProvider
                ' Keeping the returned id means later saves go out with that id instead of -1.
                _RecordId = ws.channel.ImageSave(o, CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function

    Private Function IsValidForm() As Boolean
        err.ClearErrors()
        If SvgCtl1.IsEmpty Then
            err.SetError(SvgCtl1, Res.GetRes("RequiredField"))
        End If
        Return Not err.HasErrors
    End Function

    ''' <summary>
    ''' The details bar is set up first, then the record is bound.
    ''' </summary>
    Private Sub DetailsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InitializeControls()
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(ByVal RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId
        BindDataRow()
    End Sub

    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()
        ' Reset runs only after a successful save that asked for save-and-new.
        If e.Succeded And e.SaveAndNew Then
            Reset()
        End If
    End Sub

    ''' <summary>
    ''' The SVG in the viewer is kept, so the next save goes out with id -1 and the current image.
    ''' </summary>
    Private Sub Reset()
        _RecordId = -1
        Text = Res.GetRes("[New]")
    End Sub

    Private Sub trkSize_EditValueChanged(sender As Object, e As System.EventArgs) Handles trkSize.EditValueChanged
        SvgCtl1.SVGImageSize = trkSize.Value
    End Sub

    ''' <summary>
    ''' Set by the colour handlers and read by UpdateStyle during cloning.
    ''' </summary>
    Private IconColor As Color

    Private Sub btnCol1_Click(sender As Object, e As EventArgs) Handles btnCol1.Click, btnCol5.Click, btnCol4.Click, btnCol3.Click, btnCol2.Click
        Dim con = CType(sender, DevExpress.XtraEditors.SimpleButton)
        IconColor = con.Appearance.BackColor
        ChangeColor()
    End Sub

    Private Sub colIcon_EditValueChanged(sender As Object, e As System.EventArgs) Handles colIcon.EditValueChanged
        IconColor = colIcon.Color
        ChangeColor()
    End Sub

    Private Sub ChangeColor()
        ' With no image loaded there is nothing to recolour.
        If SvgCtl1.SVGImage Is Nothing Then Return
        Dim modified As SvgImage = SvgCtl1.SVGImage.Clone(AddressOf UpdateStyle)
        SvgCtl1.SVGImage = modified
    End Sub

    Private Overloads Sub UpdateStyle(element As SvgElement, hashtable As Hashtable)
        ' For example, R=255, G=128, B=0 gives "#FF8000"; alpha is dropped.
        hashtable("Fill") = String.Format("#{0:X2}{1:X2}{2:X2}", IconColor.R, IconColor.G, IconColor.B)
    End Sub

End Class

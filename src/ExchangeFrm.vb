' Edits a single exchange rate between two currencies and loads and saves it through a WCF
' service. On load, InitializeControls sets up the lookups, date and rate formats, and then
' BindDataRow fills the fields when a record id is set. The details bar drives the rest: picking
' another record reloads the fields, and saving validates the form, builds an Exchange object,
' sends it and keeps the returned id. _RecordId is the shared state, and -1 means a new, unsaved
' record.
Imports DevExpress.XtraEditors
Imports LORSAZO.Model
Imports LORSAZO.Model.Common
Public Class ExchangeFrm
    ''' <summary>
    ''' The value -1 means a new record: BindDataRow skips loading, and Save sends it as ExchangeId.
    ''' </summary>
    Public _RecordId As Integer = -1
    Public lControl As ListCtl

    Sub New()
        InitializeComponent()
        LocalizeMe()
        Me.SetRTL()
        tabGeneral.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        tabGeneral.SetRes("General")
        lblRate.SetRes("Rate", ":")
        lblDate.SetRes("Date", ":")
        lblToCurrency.SetRes("ToCurrency", ":")
        lblFromCurrency.SetRes("FromCurrency", ":")
    End Sub
    Private Sub InitializeControls()
        Try
            DetailsBarCtl1.CurrentListControl = lControl
            DetailsBarCtl1.LoadControl(_RecordId)

            ddlFromCurrency.FillLookup(LookupTypeEnum.Currency)
            ddlToCurrency.FillLookup(LookupTypeEnum.Currency)

            dtpDate.FormatAsDate()
            ' The date defaults to today, and BindDataRow overwrites it for an existing record, so
            ' the Load handler must run InitializeControls first.
            dtpDate.DateTime = Today
            txtRate.FormatAsDecimal(False, False, 6)

        Catch ex As Exception
            SMessage.Show(ex)
        End Try
    End Sub
    Private Sub BindDataRow()
        Try
            If _RecordId <> -1 Then 'load record

                Dim o As Exchange = Nothing
                Using proxy As New WCFReference.WCFServiceProvider
                    o = proxy.channel.ExchangeRow(_RecordId)
                End Using
                ' If the service returns Nothing, the controls keep whatever values they already
                ' held.
                If o IsNot Nothing Then
                    ddlFromCurrency.EditValue = o.CurrencyId
                    ddlToCurrency.EditValue = o.ToCurrencyId
                    dtpDate.DateTime = o.ExchDate
                    txtRate.EditValue = o.ExchRate
                    DetailsBarCtl1.RecordInfo = o.RecordInfo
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

            Dim o As New Exchange
            With o
                .ExchangeId = _RecordId
                .CompanyId = PublicMdl.CurrentUser.CurrentCompany.CompanyId
                .CurrencyId = ddlFromCurrency.EditValueInt
                .ToCurrencyId = ddlToCurrency.EditValueInt
                .ExchDate = dtpDate.DateTime
                .ExchRate = txtRate.Value
            End With
            Using proxy As New WCFReference.WCFServiceProvider
                ' The service returns the saved id, so a second save of a new record updates the
                ' same row instead of inserting again.
                _RecordId = proxy.channel.ExchangeSave(o, PublicMdl.CurrentUser.UserId)
            End Using
            Return True
        Catch ex As Exception
            SMessage.Show(ex)
            Return False
        End Try
    End Function
    Private Function IsValidForm() As Boolean
        err.ClearErrors()

        ' If both dropdowns hold the same currency id, for example 3 and 3, the error goes on the
        ' To dropdown and Save returns False without calling the service.
        If ddlFromCurrency.EditValueInt = ddlToCurrency.EditValueInt Then
            err.SetError(ddlToCurrency, "Exchange Rate should be between 2 different currencies")
        End If

        Return Not err.HasErrors
    End Function

    Private Sub DetailsFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.InitializeControls()
        Me.BindDataRow()
    End Sub

    Private Sub DetailsCtl1_SelectedRecordChanged(RecordId As Integer) Handles DetailsBarCtl1.SelectedRecordChanged
        _RecordId = RecordId

        Me.BindDataRow()
    End Sub
    Private Sub DetailsCtl1_Save(ByRef e As SaveEventArgs) Handles DetailsBarCtl1.Save
        e.Succeded = Save()

        If e.Succeded And e.SaveAndNew Then
            ' Only the id and caption are cleared, so the entered values stay as a starting point
            ' for the next record.
            Reset()
        End If
    End Sub
    Private Sub Reset()
        _RecordId = -1
        Text = Res.GetRes("[New]")
    End Sub

    Private Sub ddlFromCurrency_EditValueChanged(sender As Object, e As EventArgs) Handles ddlFromCurrency.EditValueChanged, txtRate.EditValueChanged, ddlToCurrency.EditValueChanged
        ' This re-runs on any of the three changes; with a rate of 0.5 the label reads "1 A = 0.5
        ' B", using the dropdowns' display text.
        lblSample.Text = $"1 {ddlFromCurrency.Text} = {txtRate.Value} {ddlToCurrency.Text}"

    End Sub
End Class

''' <summary>
''' Extension methods that give number, currency, percentage, date and time layouts to grid columns,
''' tree-list columns, pivot fields and editors, plus functions that turn plain values into strings
''' with the same layouts. Most routines ask one of the Get...Format builders at the end of the
''' module for a .NET custom format string and write it into the target, usually marking the format
''' type Custom and copying the display string into the edit string. Number patterns are built from
''' the current company's local decimal places and local currency code at the moment of the call, so
''' a control keeps the pattern it was given until it is formatted again. Summary footers get the
''' same pattern wrapped as a composite {0:pattern} string.
''' </summary>
Module DataFormatExtensions

#Region "Format as percentage"

    ''' <summary>
    ''' The pattern is the local decimal layout followed by a space and a percent sign; a percent
    ''' sign in a .NET custom format multiplies the value by 100, so with two local places a stored
    ''' 0.125 shows as 12.5 % and the column must hold fractions, not whole percentages.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsPercentage(ByVal col As DevExpress.XtraGrid.Columns.GridColumn)
        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        ' The omitted arguments take their defaults, so trailing zeros after the point are dropped
        ' and a zero integer part still prints as 0, while -1 selects the company's local decimal
        ' places.
        col.DisplayFormat.FormatString = String.Format("{0} {1}", GetDecimalFormat(, , -1), "%")
    End Sub

    ''' <summary>
    ''' Uses the standard p0 format rather than the custom pattern of the grid overload: the value
    ''' is still multiplied by 100, but it is rounded to a whole percent, so 0.256 shows as 26 with
    ''' the culture's percent layout.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsPercentage(ByVal col As DevExpress.XtraTreeList.Columns.TreeListColumn)
        col.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        col.Format.FormatString = "p0"
    End Sub

#End Region

#Region "Format as custom"

    ''' <summary>
    ''' The caller's pattern is applied as given to the cells and to the footer, with no checking
    ''' here, so it must be a valid .NET custom format for the column's data type.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCustom(ByVal col As DevExpress.XtraGrid.Columns.GridColumn, ByVal CustomFormat As String)
        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        col.DisplayFormat.FormatString = CustomFormat
        ' Doubled braces in the template are literal braces, so a pattern of ###,##0.00 becomes
        ' {0:###,##0.00}, a composite format with the summary value as argument 0.
        col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", CustomFormat)
    End Sub

    ''' <summary>
    ''' One pattern drives the display text, the edit text and the input mask, so what the user
    ''' types has to follow the same layout as what is shown.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCustom(ByVal Txt As DevExpress.XtraEditors.DateEdit, ByVal CustomFormat As String)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = CustomFormat
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
        Txt.Properties.EditMask = Txt.Properties.DisplayFormat.FormatString
    End Sub

#End Region

#Region "Format as local currency"

    ''' <summary>
    ''' The pattern comes from GetLCCurrencyFormat, so the suffix is the current company's local
    ''' currency code; FixedDecimals and SuppressZero both default to False here, so trailing
    ''' decimal zeros are dropped unless requested.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCCurrency(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn, _
                                                                                ByVal CurrencyCode As String, _
                                                                                Optional ByVal FixedDecimals As Boolean = False, _
                                                                                Optional ByVal SuppressZero As Boolean = False)

        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Col.DisplayFormat.FormatString = GetLCCurrencyFormat(FixedDecimals, SuppressZero)
        Col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", Col.DisplayFormat.FormatString)
        ' A column only has an in-cell editor once a repository item is assigned, so assign it
        ' before calling; its edit format is the local decimal pattern without the currency
        ' suffix, so the text being edited holds only the number.
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = GetLCDecimalFormat(FixedDecimals, SuppressZero)
        End If
        If Col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum Then
            Col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", Col.DisplayFormat.FormatString)
        End If
    End Sub

    ''' <summary>
    ''' The editor overloads reuse the currency pattern for editing as well, so the local code
    ''' suffix stays in the text while the user types.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCCurrency(ByVal Calc As DevExpress.XtraEditors.CalcEdit, _
                                                                                ByVal CurrencyCode As String, _
                                                                                Optional ByVal FixedDecimals As Boolean = False, _
                                                                                Optional ByVal SuppressZero As Boolean = False)

        Calc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Calc.Properties.DisplayFormat.FormatString = GetLCCurrencyFormat(FixedDecimals, SuppressZero)
        Calc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        ' The copy reads the display string just assigned above; swapping these steps would copy
        ' whatever pattern the editor had before.
        Calc.Properties.EditFormat.FormatString = Calc.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCCurrency(ByVal Spin As DevExpress.XtraEditors.SpinEdit, _
                                                                                ByVal CurrencyCode As String, _
                                                                                Optional ByVal FixedDecimals As Boolean = False, _
                                                                                Optional ByVal SuppressZero As Boolean = False)

        Spin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.DisplayFormat.FormatString = GetLCCurrencyFormat(FixedDecimals, SuppressZero)
        Spin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.EditFormat.FormatString = Spin.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCCurrency(ByVal Txt As DevExpress.XtraEditors.TextEdit, _
                                                                                ByVal CurrencyCode As String, _
                                                                                Optional ByVal FixedDecimals As Boolean = False, _
                                                                                Optional ByVal SuppressZero As Boolean = False)

        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetLCCurrencyFormat(FixedDecimals, SuppressZero)
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
    End Sub

    ''' <summary>
    ''' Pivot fields receive only a cell format here; no summary or edit pattern is set for them.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCCurrency(ByVal pvtCol As DevExpress.XtraPivotGrid.PivotGridField, _
                                                                                ByVal CurrencyCode As String, _
                                                                                Optional ByVal FixedDecimals As Boolean = False, _
                                                                                Optional ByVal SuppressZero As Boolean = False)

        pvtCol.CellFormat.FormatString = GetLCCurrencyFormat(FixedDecimals, SuppressZero)
        pvtCol.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub


    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCCurrency(ByVal trvCol As DevExpress.XtraTreeList.Columns.TreeListColumn, _
                                                                                ByVal CurrencyCode As String, _
                                                                                Optional ByVal FixedDecimals As Boolean = False, _
                                                                                Optional ByVal SuppressZero As Boolean = False)

        trvCol.Format.FormatString = GetLCCurrencyFormat(FixedDecimals, SuppressZero)
        trvCol.Format.FormatType = DevExpress.Utils.FormatType.Custom
        ' The footer pattern is written only when the footer already sums, so set SummaryFooter to
        ' Sum before calling; with any other footer type the old footer format string stays.
        If trvCol.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum Then
            trvCol.SummaryFooterStrFormat = String.Format("{{0:{0}}}", trvCol.Format.FormatString)
        End If
    End Sub


    ''' <summary>
    ''' Formats a plain Decimal with the same pattern the controls get; with two local places and
    ''' the defaults, 1234.5 becomes 1,234.5 followed by a space and the local code.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function FormatAsLCCurrency(ByVal Amount As Decimal, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False) As String
        Return Format(Amount, GetLCCurrencyFormat(FixedDecimals, SuppressZero))
    End Function

#End Region

#Region "Format as currency"

    ''' <summary>
    ''' Unlike the local-currency overloads, the code suffix is the caller's and FixedDecimals
    ''' defaults to True, so with two places 1234.5 shows as 1,234.50 and the code; a DecimalPlaces
    ''' of -1 falls back to the company's local places.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCurrency(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn, _
                                                                              ByVal CurrencyCode As String, _
                                                                              Optional ByVal FixedDecimals As Boolean = True, _
                                                                              Optional ByVal SuppressZero As Boolean = False, _
                                                                              Optional ByVal DecimalPlaces As Integer = -1)
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Col.DisplayFormat.FormatString = GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces)
        Col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", Col.DisplayFormat.FormatString)
        ' Writes the marker cy into the column's Tag, replacing any existing tag; among the grid
        ' overloads in this module only this one sets Tag.
        Col.Tag = "cy"
        ' The in-cell editor gets the plain decimal pattern with the same options and place count,
        ' so editing shows the number without the currency code.
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces)
        End If
        If Col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum Then
            Col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces))
        End If
    End Sub

    ''' <summary>
    ''' Every option is passed straight to GetCurrencyFormat and the result is reused for editing,
    ''' so the caller's currency code also appears in the edit text.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCurrency(ByVal Calc As DevExpress.XtraEditors.CalcEdit, _
                                                                              ByVal CurrencyCode As String, _
                                                                              Optional ByVal FixedDecimals As Boolean = True, _
                                                                              Optional ByVal SuppressZero As Boolean = False, _
                                                                              Optional ByVal DecimalPlaces As Integer = -1)

        Calc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Calc.Properties.DisplayFormat.FormatString = GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces)
        Calc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Calc.Properties.EditFormat.FormatString = Calc.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCurrency(ByVal Spin As DevExpress.XtraEditors.SpinEdit, _
                                                                              ByVal CurrencyCode As String, _
                                                                              Optional ByVal FixedDecimals As Boolean = True, _
                                                                              Optional ByVal SuppressZero As Boolean = False, _
                                                                              Optional ByVal DecimalPlaces As Integer = -1)

        Spin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.DisplayFormat.FormatString = GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces)
        Spin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.EditFormat.FormatString = Spin.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCurrency(ByVal Txt As DevExpress.XtraEditors.TextEdit, _
                                                                              ByVal CurrencyCode As String, _
                                                                              Optional ByVal FixedDecimals As Boolean = True, _
                                                                              Optional ByVal SuppressZero As Boolean = False, _
                                                                              Optional ByVal DecimalPlaces As Integer = -1)

        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces)
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
    End Sub

    ''' <summary>
    ''' As with the other pivot overloads, only the cell format is set, with the caller's code and
    ''' place count.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCurrency(ByVal pvtCol As DevExpress.XtraPivotGrid.PivotGridField, _
                                                                              ByVal CurrencyCode As String, _
                                                                              Optional ByVal FixedDecimals As Boolean = True, _
                                                                              Optional ByVal SuppressZero As Boolean = False, _
                                                                              Optional ByVal DecimalPlaces As Integer = -1)

        pvtCol.CellFormat.FormatString = GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces)
        pvtCol.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub

    ''' <summary>
    ''' The same Sum precondition applies here: the footer pattern changes only if SummaryFooter is
    ''' already Sum when this runs.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsCurrency(ByVal trvCol As DevExpress.XtraTreeList.Columns.TreeListColumn, _
                                                                              ByVal CurrencyCode As String, _
                                                                              Optional ByVal FixedDecimals As Boolean = True, _
                                                                              Optional ByVal SuppressZero As Boolean = False, _
                                                                              Optional ByVal DecimalPlaces As Integer = -1)

        trvCol.Format.FormatString = GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces)
        trvCol.Format.FormatType = DevExpress.Utils.FormatType.Custom
        If trvCol.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum Then
            trvCol.SummaryFooterStrFormat = String.Format("{{0:{0}}}", trvCol.Format.FormatString)
        End If
    End Sub

    ''' <summary>
    ''' With DecimalPlaces 3 and the default options, an amount of 5 becomes 5.000 followed by a
    ''' space and the code; any value below -1 makes New String fail inside GetDecimalFormat.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function FormatAsCurrency(ByVal Amount As Decimal, ByVal CurrencyCode As String, Optional ByVal FixedDecimals As Boolean = True, Optional ByVal SuppressZero As Boolean = False, Optional ByVal DecimalPlaces As Integer = -1) As String
        Return Format(Amount, GetCurrencyFormat(CurrencyCode, FixedDecimals, SuppressZero, DecimalPlaces))
    End Function
#End Region

#Region "Format as local decimal"

    ''' <summary>
    ''' Sets the cell and footer patterns but leaves the in-cell editor and the summary type as they
    ''' are, unlike FormatAsDecimal for grid columns.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCDecimal(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False)
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Col.DisplayFormat.FormatString = GetLCDecimalFormat(FixedDecimals, SuppressZero)
        Col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", Col.DisplayFormat.FormatString)
    End Sub

    ''' <summary>
    ''' Editors get the local decimal pattern for display and editing; the company's local place
    ''' count decides the digits after the point.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCDecimal(ByVal Calc As DevExpress.XtraEditors.CalcEdit, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False)
        Calc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Calc.Properties.DisplayFormat.FormatString = GetLCDecimalFormat(FixedDecimals, SuppressZero)
        Calc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Calc.Properties.EditFormat.FormatString = Calc.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCDecimal(ByVal Spin As DevExpress.XtraEditors.SpinEdit, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False)
        Spin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.DisplayFormat.FormatString = GetLCDecimalFormat(FixedDecimals, SuppressZero)
        Spin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.EditFormat.FormatString = Spin.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCDecimal(ByVal Txt As DevExpress.XtraEditors.TextEdit, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetLCDecimalFormat(FixedDecimals, SuppressZero)
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
    End Sub

    ''' <summary>
    ''' The pivot cell pattern ignores any explicit place count because the local builder always
    ''' uses the company's local places.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCDecimal(ByVal pvtCol As DevExpress.XtraPivotGrid.PivotGridField, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False)
        pvtCol.CellFormat.FormatString = GetLCDecimalFormat(FixedDecimals, SuppressZero)
        pvtCol.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsLCDecimal(ByVal trvCol As DevExpress.XtraTreeList.Columns.TreeListColumn, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False)
        trvCol.Format.FormatString = GetLCDecimalFormat(FixedDecimals, SuppressZero)
        trvCol.Format.FormatType = DevExpress.Utils.FormatType.Custom
        ' Same footer rule as the other tree-list overloads: only an existing Sum footer receives
        ' the pattern.
        If trvCol.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum Then
            trvCol.SummaryFooterStrFormat = String.Format("{{0:{0}}}", trvCol.Format.FormatString)
        End If
    End Sub

#End Region

#Region "Format as decimal"

    ''' <summary>
    ''' SuppressZero defaults to True for grid and tree-list columns but False for editors, so in
    ''' columns a zero integer part is left out: with two places and defaults, 0.5 shows as .5.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDecimal(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = True, Optional ByVal DecimalPlaces As Integer = -1)
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Col.DisplayFormat.FormatString = GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces)
        ' The editor, when present, gets the identical pattern, including the suppressed leading
        ' zero.
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = Col.DisplayFormat.FormatString
        End If
        ' Forces a Sum summary on each call, replacing any other summary type the column had, so
        ' the footer always shows a formatted total.
        Col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", Col.DisplayFormat.FormatString)
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDecimal(ByVal txt As DevExpress.XtraEditors.CalcEdit, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False, Optional ByVal DecimalPlaces As Integer = -1)
        txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txt.Properties.DisplayFormat.FormatString = GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces)
        txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        ' Turning the mask off lets the edit format string alone shape the text while editing; the
        ' TextEdit overload below leaves the mask untouched.
        txt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        txt.Properties.EditFormat.FormatString = txt.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDecimal(ByVal txt As DevExpress.XtraEditors.SpinEdit, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False, Optional ByVal DecimalPlaces As Integer = -1)
        txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txt.Properties.DisplayFormat.FormatString = GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces)
        txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        txt.Properties.EditFormat.FormatString = txt.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDecimal(ByVal txt As DevExpress.XtraEditors.TextEdit, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False, Optional ByVal DecimalPlaces As Integer = -1)
        txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txt.Properties.DisplayFormat.FormatString = GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces)
        txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txt.Properties.EditFormat.FormatString = txt.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDecimal(ByVal pvtCol As DevExpress.XtraPivotGrid.PivotGridField, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False, Optional ByVal DecimalPlaces As Integer = -1)
        pvtCol.CellFormat.FormatString = GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces)
        pvtCol.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub

    ''' <summary>
    ''' Defaults match the grid overload, with the leading zero suppressed, but the footer is
    ''' formatted only if it already sums.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDecimal(ByVal trvCol As DevExpress.XtraTreeList.Columns.TreeListColumn, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = True, Optional ByVal DecimalPlaces As Integer = -1)
        trvCol.Format.FormatString = GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces)
        trvCol.Format.FormatType = DevExpress.Utils.FormatType.Custom
        If trvCol.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum Then
            trvCol.SummaryFooterStrFormat = String.Format("{{0:{0}}}", trvCol.Format.FormatString)
        End If
    End Sub

#End Region

#Region "Format as integer"

    ''' <summary>
    ''' The pattern is ###,##0 or, with SuppressZero, ###,### so that a zero value shows no digits.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsInteger(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn, Optional ByVal SuppressZero As Boolean = False)
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Col.DisplayFormat.FormatString = GetIntegerFormat(SuppressZero)
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = Col.DisplayFormat.FormatString
        End If
        ' As in FormatAsDecimal, the summary type is forced to Sum, so every integer column
        ' formatted this way gets a totalling footer.
        Col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Col.SummaryItem.DisplayFormat = String.Format("{{0:{0}}}", Col.DisplayFormat.FormatString)
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsInteger(ByVal Calc As DevExpress.XtraEditors.CalcEdit, Optional ByVal SuppressZero As Boolean = False)
        Calc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Calc.Properties.DisplayFormat.FormatString = GetIntegerFormat(SuppressZero)
        Calc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Calc.Properties.EditFormat.FormatString = Calc.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsInteger(ByVal Spin As DevExpress.XtraEditors.SpinEdit, Optional ByVal SuppressZero As Boolean = False)
        Spin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.DisplayFormat.FormatString = GetIntegerFormat(SuppressZero)
        Spin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Spin.Properties.EditFormat.FormatString = Spin.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsInteger(ByVal Txt As DevExpress.XtraEditors.TextEdit, Optional ByVal SuppressZero As Boolean = False)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetIntegerFormat(SuppressZero)
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsInteger(ByVal pvtCol As DevExpress.XtraPivotGrid.PivotGridField, Optional ByVal SuppressZero As Boolean = False)
        pvtCol.CellFormat.FormatString = GetIntegerFormat(SuppressZero)
        pvtCol.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub

    ''' <summary>
    ''' Same Sum footer precondition as the other tree-list overloads.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsInteger(ByVal trvCol As DevExpress.XtraTreeList.Columns.TreeListColumn, Optional ByVal SuppressZero As Boolean = False)
        trvCol.Format.FormatString = GetIntegerFormat(SuppressZero)
        trvCol.Format.FormatType = DevExpress.Utils.FormatType.Custom
        If trvCol.SummaryFooter = DevExpress.XtraTreeList.SummaryItemType.Sum Then
            trvCol.SummaryFooterStrFormat = String.Format("{{0:{0}}}", trvCol.Format.FormatString)
        End If
    End Sub

    ''' <summary>
    ''' Always keeps the zero digit, so 0 gives 0 and 1234567 gives 1,234,567 with the culture's
    ''' group separator.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function FormatAsInteger(ByVal i As Integer) As String
        Return Format(i, GetIntegerFormat(False))
    End Function

#End Region

#Region "Format as date & time"

#Region "Date"

    ''' <summary>
    ''' Group rows use the date pattern as well, so grouping by this column shows the same text as
    ''' the cells.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDate(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn)
        Col.DisplayFormat.FormatString = GetDateFormat()
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = Col.DisplayFormat.FormatString
        End If
        Col.GroupFormat.FormatString = Col.DisplayFormat.FormatString
        Col.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub

    ''' <summary>
    ''' Repository items are shared by every cell that uses them, so this sets the date layout and
    ''' mask for all those cells at once.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDate(ByVal Col As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit)
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Col.DisplayFormat.FormatString = GetDateFormat()
        Col.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Col.EditFormat.FormatString = Col.DisplayFormat.FormatString
        Col.EditMask = Col.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDate(ByVal Txt As DevExpress.XtraEditors.DateEdit)
        ' With a nonzero ServerTimeOffset the editor's value moves by that many hours on each
        ' call, so calling twice shifts it twice; with -5 an empty editor gets yesterday at 19:00,
        ' which the date-only pattern shows as the previous day.
        If ServerTimeOffset <> 0 Then
            ' EditValue is tested for both Nothing and DBNull because a data-bound editor can hold
            ' either when empty; only a real value is shifted, otherwise today's midnight is used
            ' as the base.
            If Not IsNothing(Txt.EditValue) AndAlso Not IsDBNull(Txt.EditValue) Then
                Txt.DateTime = Txt.DateTime.AddHours(ServerTimeOffset)
            Else
                Txt.DateTime = Today.AddHours(ServerTimeOffset)
            End If
        End If
        ' The shift happens before the formats are set, so it does not depend on the editor's
        ' earlier format.
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetDateFormat()
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
        Txt.Properties.EditMask = Txt.Properties.DisplayFormat.FormatString
    End Sub

    ''' <summary>
    ''' Uses the module's date pattern rather than the editor's own display format, so the string
    ''' matches other dates formatted here.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function GetFormattedDate(ByVal Txt As DevExpress.XtraEditors.DateEdit) As String
        Return Txt.DateTime.ToString(GetDateFormat())
    End Function


    ''' <summary>
    ''' Plain text editors get display and edit patterns but no mask, unlike the DateEdit overload.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDate(ByVal Txt As DevExpress.XtraEditors.TextEdit)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetDateFormat()
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Function FormatAsDate(ByVal dt As Date) As String
        Return Format(dt, GetDateFormat())
    End Function

    ''' <summary>
    ''' The pattern is the date layout preceded by the full weekday name.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function FormatAsLongDate(ByVal dt As Date) As String
        Return Format(dt, GetLongDateFormat())
    End Function

#End Region

#Region "Month"

    ''' <summary>
    ''' Returns the editor's value as abbreviated month and four-digit year; the day is dropped.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function GetPayrollMonth(ByVal Txt As DevExpress.XtraEditors.DateEdit) As String
        Return Format(Txt.DateTime, GetPayrollMonthFormat())
    End Function

    ''' <summary>
    ''' Sets the value to today on every call, replacing anything already loaded, so call it before
    ''' binding or assigning data.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsPayrollMonth(ByVal dtp As DevExpress.XtraEditors.DateEdit)
        dtp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        dtp.Properties.DisplayFormat.FormatString = GetPayrollMonthFormat()
        dtp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        dtp.Properties.EditFormat.FormatString = dtp.Properties.DisplayFormat.FormatString
        dtp.Properties.EditMask = dtp.Properties.DisplayFormat.FormatString
        dtp.DateTime = Today
        ' The mask text is also used as the display text, and the calendar opens on a year view so
        ' the user picks a month instead of a day.
        dtp.Properties.Mask.UseMaskAsDisplayFormat = True
        dtp.Properties.VistaCalendarViewStyle = DevExpress.XtraEditors.VistaCalendarViewStyle.YearView
    End Sub

    ''' <summary>
    ''' Cells, editor and group rows share the month pattern, so grouping merges rows only by their
    ''' exact date values while showing month labels.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsPayrollMonth(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn)
        Col.DisplayFormat.FormatString = GetPayrollMonthFormat()
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = Col.DisplayFormat.FormatString
        End If
        Col.GroupFormat.FormatString = Col.DisplayFormat.FormatString
        Col.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub

#End Region

#Region "Date and time"

    ''' <summary>
    ''' Unlike FormatAsDate for grid columns, group rows keep their own format here.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDateTime(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn)
        Col.DisplayFormat.FormatString = GetDateTimeFormat()
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = Col.DisplayFormat.FormatString
        End If
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDateTime(ByVal Txt As DevExpress.XtraEditors.DateEdit)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetDateTimeFormat()
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
        Txt.Properties.EditMask = Txt.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsDateTime(ByVal Txt As DevExpress.XtraEditors.TextEdit)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetDateTimeFormat()
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Function FormatAsDateTime(ByVal dt As Date) As String
        Return Format(dt, GetDateTimeFormat())
    End Function

#End Region

#Region "Time"

    ''' <summary>
    ''' The display type is DateTime while the editor's type is Custom; both use the twelve-hour
    ''' time pattern.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsTime(ByVal Col As DevExpress.XtraGrid.Columns.GridColumn)
        Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Col.DisplayFormat.FormatString = GetTimeFormat()
        If Col.ColumnEdit IsNot Nothing Then
            Col.ColumnEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            Col.ColumnEdit.EditFormat.FormatString = Col.DisplayFormat.FormatString
        End If
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsTime(ByVal Txt As DevExpress.XtraEditors.DateEdit)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetTimeFormat()
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
        Txt.Properties.EditMask = Txt.Properties.DisplayFormat.FormatString
    End Sub

    ''' <summary>
    ''' Besides the formats and mask, the mask text is used as the display text, so the editor shows
    ''' exactly the masked hours, minutes and designator.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Sub FormatAsTime(ByVal Txt As DevExpress.XtraEditors.TimeEdit)
        Txt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.DisplayFormat.FormatString = GetTimeFormat()
        Txt.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Txt.Properties.EditFormat.FormatString = Txt.Properties.DisplayFormat.FormatString
        Txt.Properties.EditMask = Txt.Properties.DisplayFormat.FormatString
        Txt.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Sub SetTime(ByVal Txt As DevExpress.XtraEditors.TimeEdit, ByVal t As TimeSpan)
        ' Keeps only the hours and minutes of t on today's date: seconds are dropped and the day
        ' part is ignored, so a TimeSpan of one day, 2 hours, 30 minutes and 45 seconds becomes
        ' today at 02:30:00.
        Txt.Time = New Date(Today.Year, Today.Month, Today.Day, t.Hours, t.Minutes, 0)
    End Sub

    <System.Runtime.CompilerServices.Extension()> Public Function GetTime(ByVal Txt As DevExpress.XtraEditors.TimeEdit) As TimeSpan
        ' The reverse of SetTime: the date is discarded and seconds are zero, so a round trip
        ' through SetTime and GetTime loses the seconds.
        Return New TimeSpan(Txt.Time.Hour, Txt.Time.Minute, 0)
    End Function

    ''' <summary>
    ''' Twelve-hour layout with a designator, so 14:05 becomes 02:05 followed by the culture's
    ''' afternoon designator.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()> Public Function FormatAsTime(ByVal tm As DateTime) As String
        Return tm.ToString(GetTimeFormat())
    End Function

#End Region
#End Region

#Region "Generic"

    ''' <summary>
    ''' Appends a space and the current company's local currency code to the local decimal pattern;
    ''' with two places and the defaults the result is ###,##0.## followed by the code.
    ''' </summary>
    Public Function GetLCCurrencyFormat(Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False) As String
        Return String.Format("{0} {1}", GetLCDecimalFormat(FixedDecimals, SuppressZero), CurrentUser.CurrentCompany.LCCurrencyCode)
    End Function

    Public Function GetCurrencyFormat(ByVal CurrencyCode As String, Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False, Optional ByVal DecimalPlaces As Integer = -1) As String
        ' Same layout as the local version but with the caller's code and an optional explicit
        ' place count; the code is copied into the pattern as literal text.
        Return String.Format("{0} {1}", GetDecimalFormat(FixedDecimals, SuppressZero, DecimalPlaces), CurrencyCode)
    End Function

    ''' <summary>
    ''' Builds the pattern from the company's local place count at call time: with two places,
    ''' FixedDecimals True and SuppressZero False give ###,##0.00, while FixedDecimals False and
    ''' SuppressZero True give ###,###.##.
    ''' </summary>
    Public Function GetLCDecimalFormat(Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False) As String
        ' A 0 after the point always prints a digit, so trailing zeros stay; a # prints only
        ' significant digits, so they are dropped.
        Dim sDot As String = IIf(FixedDecimals, "0", "#").ToString
        Dim sDec As String = New String(CChar(sDot), CurrentUser.CurrentCompany.LCDecimalPlaces)
        ' This character sits in the units position, deciding whether a zero integer part prints
        ' as 0 or is left out.
        Dim sZero As String = IIf(SuppressZero, "#", "0").ToString
        Return String.Format("###,##{0}.{1}", sZero, sDec)
    End Function

    Public Function GetDecimalFormat(Optional ByVal FixedDecimals As Boolean = False, Optional ByVal SuppressZero As Boolean = False, Optional ByVal DecimalPlaces As Integer = -1) As String
        ' -1 is the only value replaced by the company's local place count; 0 yields no digits
        ' after the point, and anything below -1 makes New String throw.
        If DecimalPlaces = -1 Then DecimalPlaces = CurrentUser.CurrentCompany.LCDecimalPlaces
        Dim sDot As String = IIf(FixedDecimals, "0", "#").ToString
        ' CChar takes the single character from sDot, and New String repeats it once per decimal
        ' place, so three places give 000 or ###.
        Dim sDec As String = New String(CChar(sDot), DecimalPlaces)
        Dim sZero As String = IIf(SuppressZero, "#", "0").ToString
        Return String.Format("###,##{0}.{1}", sZero, sDec)
    End Function

    ''' <summary>
    ''' Integer pattern with group separators; SuppressZero swaps the final 0 for #, so a zero value
    ''' prints nothing.
    ''' </summary>
    Public Function GetIntegerFormat(Optional ByVal SuppressZero As Boolean = False) As String
        Dim sZero As String = IIf(SuppressZero, "#", "0").ToString
        Return String.Format("###,##{0}", sZero)
    End Function

    Public Function GetDateFormat() As String
        ' Two-digit day, the culture's abbreviated month name and a four-digit year, separated by
        ' hyphens.
        Return "dd-MMM-yyyy"
    End Function

    Public Function GetLongDateFormat() As String
        Return "dddd" & " dd-MMM-yyyy"
    End Function

    Public Function GetDateTimeFormat() As String
        ' The date layout followed by a twelve-hour time with a designator, matching the separate
        ' date and time patterns.
        Return "dd-MMM-yyyy" & " hh:mm tt"
    End Function

    Public Function GetTimeFormat() As String
        ' hh is the twelve-hour clock and tt the AM/PM designator, so a time without the
        ' designator cannot tell morning from afternoon.
        Return "hh:mm tt"
    End Function

    Public Function GetPayrollMonthFormat() As String
        ' Month and year only, used wherever a value stands for a whole payroll month rather than
        ' a single day.
        Return "MMM-yyyy"
    End Function

#End Region

End Module

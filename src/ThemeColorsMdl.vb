''' <summary>
''' Loads, stores and applies a background and foreground color pair for each member of the
''' ThemeColorType enum. BuildThemeColors fills the shared CachedThemeColors list once. It reads
''' each color through Reg under a key made from the first three letters of the enum name plus
''' BackColor or ForeColor. SetDefaultLightColors and SetDefaultDarkColors overwrite the cached
''' values from built-in tables, and SaveThemeColors writes them back under the same keys.
''' ThemeBackColor and ThemeForeColor read the cache, so it must be built before any SetColor
''' extension runs.
''' </summary>
Module ThemeColorsMdl
    ''' <summary>
    ''' Every lookup, reset and save works on this list, so BuildThemeColors has to fill it first.
    ''' </summary>
    Public CachedThemeColors As New List(Of LORSAZO.Model.Common.ThemeColor)
    ''' <summary>
    ''' ThemeColors returns this field only when it is not empty; otherwise it reads the mode from
    ''' Reg.
    ''' </summary>
    Private _ThemeColors As String = ""

    Public Sub BuildThemeColors()
        Dim Prefix, ColorName As String
        ' Runs only on an empty cache, so a second call keeps the colors already in memory rather
        ' than reading Reg again.
        If CachedThemeColors.Count = 0 Then
            Prefix = "" : ColorName = ""

            For Each ColorType As Model.Common.ThemeColorType In [Enum].GetValues(GetType(Model.Common.ThemeColorType))
                ' The key prefix is the first three letters of the enum name in upper case, so a
                ' member named DangerColor would give DAN, matching the DANBackColor and
                ' DANForeColor keys in the default tables. Two members sharing their first three
                ' letters would share the same keys.
                Prefix = UCase(Microsoft.VisualBasic.Left(ColorType.ToString(), 3))
                ' Sample is the enum name with "Color" removed, so DangerColor would show as
                ' Danger.
                ColorName = ColorType.ToString.Replace("Color", "")
                CachedThemeColors.Add(New LORSAZO.Model.Common.ThemeColor With {
                                      .ColorType = ColorType,
                                      .BackColor = GetColor(Prefix & "BackColor"),
                                      .ForeColor = GetColor(Prefix & "ForeColor"),
                                      .Sample = ColorName})
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes each cached color as integer text under the same prefix keys that BuildThemeColors
    ''' reads, then records which mode these colors belong to.
    ''' </summary>
    Public Sub SaveThemeColors(ByVal LightOrDarkTheme As String)
        Dim Prefix As String
        For Each ThemeColor In CachedThemeColors
            Prefix = UCase(Microsoft.VisualBasic.Left(ThemeColor.ColorType.ToString(), 3))
            Reg.Set(Prefix & "BackColor", ThemeColor.BackColor.ToString)
            Reg.Set(Prefix & "ForeColor", ThemeColor.ForeColor.ToString)
        Next
        Reg.Set("ThemeColors", LightOrDarkTheme)
    End Sub

    ''' <summary>
    ''' The fallback passed to Reg.Get always comes from the light table, whatever mode is saved.
    ''' The result is typed Integer so that Color.FromArgb can use it.
    ''' </summary>
    Private Function GetColor(ByVal ColorCode As String) As Integer
        Return Reg.Get(ColorCode, GetDefaultLightColor(ColorCode))
    End Function

    ''' <summary>
    ''' Colors are returned as the decimal text of their signed ARGB value; Color.Black, for
    ''' example, gives "-16777216". Every ForeColor key gets black, and each BackColor key is
    ''' matched by its three-letter prefix.
    ''' </summary>
    Public Function GetDefaultLightColor(ByVal ColorCode As String) As String
        If ColorCode.Contains("ForeColor") Then
            Return Color.Black.ToArgb.ToString
        Else
            Select Case ColorCode
                Case "DEFBackColor" : Return Color.Transparent.ToArgb.ToString
                ' This entry is a literal ARGB value rather than a named color.
                Case "PRIBackColor" : Return "-4128769"
                Case "SECBackColor" : Return Color.FromArgb(255, 255, 192).ToArgb.ToString
                Case "SUCBackColor" : Return Color.PaleGreen.ToArgb.ToString
                Case "INFBackColor" : Return Color.LightBlue.ToArgb.ToString
                Case "DANBackColor" : Return Color.LightPink.ToArgb.ToString
                Case "WARBackColor" : Return Color.NavajoWhite.ToArgb.ToString
                Case "DISBackColor" : Return Color.WhiteSmoke.ToArgb.ToString

                ' Any other back-color key, such as one from an enum member without a case here,
                ' gets blue.
                Case Else : Return Color.Blue.ToArgb.ToString
            End Select
        End If
    End Function

    Public Function GetDefaultDarkColor(ByVal ColorCode As String) As String
        ' The dark table makes every background transparent and varies only the foreground by
        ' prefix.
        If ColorCode.Contains("BackColor") Then
            Return Color.Transparent.ToArgb.ToString
        Else
            Select Case ColorCode
                Case "DEFForeColor" : Return Color.White.ToArgb.ToString
                Case "PRIForeColor" : Return Color.DodgerBlue.ToArgb.ToString
                Case "SECForeColor" : Return Color.GreenYellow.ToArgb.ToString
                Case "SUCForeColor" : Return Color.YellowGreen.ToArgb.ToString
                Case "DANForeColor" : Return Color.Tomato.ToArgb.ToString
                Case "INFForeColor" : Return Color.DeepSkyBlue.ToArgb.ToString
                Case "WARForeColor" : Return Color.Orange.ToArgb.ToString
                Case "DISForeColor" : Return Color.Gray.ToArgb.ToString

                Case Else : Return Color.Blue.ToArgb.ToString
            End Select
        End If
    End Function

    ''' <summary>
    ''' Turns the cached integer for this type into a Color. It depends on the cache holding an
    ''' entry for the type, because FirstOrDefault otherwise yields the element type's default.
    ''' </summary>
    Public Function ThemeBackColor(ByVal ColorType As LORSAZO.Model.Common.ThemeColorType) As Color
        Return Color.FromArgb(CachedThemeColors.FirstOrDefault(Function(x) x.ColorType = ColorType).BackColor)
    End Function

    Public Function ThemeForeColor(ByVal ColorType As LORSAZO.Model.Common.ThemeColorType) As Color
        Return Color.FromArgb(CachedThemeColors.FirstOrDefault(Function(x) x.ColorType = ColorType).ForeColor)
    End Function

    Public Function ThemeColors() As String
        ' Nothing in this module assigns the field, so the mode comes from the "ThemeColors" key,
        ' with "Light" passed as the default.
        If _ThemeColors = "" Then
            Return Reg.Get("ThemeColors", "Light")
        Else
            Return _ThemeColors
        End If
    End Function

    Public Sub SetDefaultLightColors()
        Dim Prefix As String = ""
        For Each ThemeColor In CachedThemeColors
            ' Substring needs the enum name to have at least three characters, whereas the Left
            ' call in BuildThemeColors accepts shorter names.
            Prefix = UCase(ThemeColor.ColorType.ToString.Substring(0, 3))
            ' Only the in-memory entries change here; SaveThemeColors must run to persist them.
            ThemeColor.BackColor = GetDefaultLightColor(Prefix & "BackColor")
            ThemeColor.ForeColor = GetDefaultLightColor(Prefix & "ForeColor")
        Next
    End Sub

    Public Sub SetDefaultDarkColors()
        Dim Prefix As String = ""
        For Each ThemeColor In CachedThemeColors
            Prefix = UCase(ThemeColor.ColorType.ToString.Substring(0, 3))
            ' Every background becomes transparent, because GetDefaultDarkColor returns
            ' Transparent for any BackColor key.
            ThemeColor.BackColor = GetDefaultDarkColor(Prefix & "BackColor")
            ThemeColor.ForeColor = GetDefaultDarkColor(Prefix & "ForeColor")
        Next
    End Sub

#Region "Custom Color Coding per Control"

#Region "DevExpress"
    ''' <summary>
    ''' In any mode other than Light, only the foreground is set and the control keeps its own
    ''' background; every overload below follows this rule.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraEditors.TextEdit, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then ctrl.BackColor = ThemeBackColor(ColorType)
        ctrl.ForeColor = ThemeForeColor(ColorType)
    End Sub
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraEditors.CheckEdit, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then ctrl.BackColor = ThemeBackColor(ColorType)
        ctrl.ForeColor = ThemeForeColor(ColorType)
    End Sub
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraEditors.LabelControl, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then ctrl.BackColor = ThemeBackColor(ColorType)
        ctrl.ForeColor = ThemeForeColor(ColorType)
    End Sub
    ''' <summary>
    ''' The colors go to the inner txtQBField editor, not to the composite control itself.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As QBrowseFieldCtrl, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then ctrl.txtQBField.BackColor = ThemeBackColor(ColorType)
        ctrl.txtQBField.ForeColor = ThemeForeColor(ColorType)
    End Sub
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraEditors.CalcEdit, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then ctrl.BackColor = ThemeBackColor(ColorType)
        ctrl.ForeColor = ThemeForeColor(ColorType)
    End Sub
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraEditors.LookUpEdit, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then ctrl.BackColor = ThemeBackColor(ColorType)
        ctrl.ForeColor = ThemeForeColor(ColorType)
    End Sub
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then ctrl.BackColor = ThemeBackColor(ColorType)
        ctrl.ForeColor = ThemeForeColor(ColorType)
    End Sub
#End Region

#Region "DevExpress Grid"
    ''' <summary>
    ''' DevExpress appearances use a color only when the matching Use option is on, so each color
    ''' assignment is paired with setting that option.
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraGrid.Columns.GridColumn, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then
            ctrl.AppearanceCell.BackColor = ThemeBackColor(ColorType)
            ctrl.AppearanceCell.Options.UseBackColor = True
        End If
        ctrl.AppearanceCell.ForeColor = ThemeForeColor(ColorType)
        ctrl.AppearanceCell.Options.UseForeColor = True
    End Sub

    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraTreeList.Columns.TreeListColumn, ByVal ColorType As Model.Common.ThemeColorType)
        If ThemeColors() = "Light" Then
            ctrl.AppearanceCell.BackColor = ThemeBackColor(ColorType)
            ctrl.AppearanceCell.Options.UseBackColor = True
        End If
        ctrl.AppearanceCell.ForeColor = ThemeForeColor(ColorType)
        ctrl.AppearanceCell.Options.UseForeColor = True
    End Sub

    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraGrid.GridFormatRule, ByVal ColorType As Model.Common.ThemeColorType)
        ' The rule is cast to a value rule so that its Appearance can be reached; the tree list
        ' overload below does the same.
        Dim ruleColor = ctrl.RuleCast(Of DevExpress.XtraEditors.FormatConditionRuleValue)()
        ' Clearing UseBackColor first means that, outside Light mode, a background set by an
        ' earlier call stops applying.
        ruleColor.Appearance.Options.UseBackColor = False
        If ThemeColors() = "Light" Then
            ruleColor.Appearance.BackColor = ThemeBackColor(ColorType)
            ruleColor.Appearance.Options.UseBackColor = True
        End If
        ruleColor.Appearance.ForeColor = ThemeForeColor(ColorType)
        ruleColor.Appearance.Options.UseForeColor = True
    End Sub

    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.Utils.AppearanceObject, ByVal ColorType As Model.Common.ThemeColorType)
        ' As with the format rules, the flag is cleared before the mode check so that a background
        ' from Light mode does not carry over.
        ctrl.Options.UseBackColor = False
        If ThemeColors() = "Light" Then
            ctrl.BackColor = ThemeBackColor(ColorType)
            ctrl.Options.UseBackColor = True
        End If
        ctrl.ForeColor = ThemeForeColor(ColorType)
        ctrl.Options.UseForeColor = True
    End Sub

    <Runtime.CompilerServices.Extension>
    Public Sub SetColor(ByVal ctrl As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule, ByVal ColorType As Model.Common.ThemeColorType)
        Dim ruleColor = ctrl.RuleCast(Of DevExpress.XtraEditors.FormatConditionRuleValue)()
        ruleColor.Appearance.Options.UseBackColor = False
        If ThemeColors() = "Light" Then
            ruleColor.Appearance.BackColor = ThemeBackColor(ColorType)
            ruleColor.Appearance.Options.UseBackColor = True
        End If
        ruleColor.Appearance.ForeColor = ThemeForeColor(ColorType)
        ruleColor.Appearance.Options.UseForeColor = True
    End Sub

#End Region

#End Region
End Module

' Builds a two-column form of editors for the attributes of one attribute set, loaded from a WCF
' service, and copies values between those editors and the attribute objects. BindAttributes must
' run first: it fills lstAttributes and places, for each attribute, a label and an editor named
' "att" plus the attribute id into a TableLayoutPanel. GetAttributeValues reads the stored row for
' ProductId into the attributes and pushes them into the editors. SaveAttributeValues pulls the
' editor values back into the same list and sends it to the service. FillAttributesControls is the
' shared mapping for both directions, choosing the editor type from the attribute type and display
' type.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class AttributesCtrl
#Region "Variables and properties "
    ''' <summary>
    ''' Selects which side FillAttributesControls copies from: stored attribute values into the
    ''' editors when loading, or editor values back into the attributes when saving.
    ''' </summary>
    Private Enum FillDirection
        AttributesToControls
        ControlsToAttributes
    End Enum

    ''' <summary>
    ''' Passed to the service to fetch the attribute list and handed to GenerateProductsFrm; the
    ''' generate button opens the form only when this and ProductId both differ from -1.
    ''' </summary>
    Public Property AttributeSetId As Integer
    ''' <summary>
    ''' Filled by BindAttributes and shared by the load and save methods; while it is Nothing,
    ''' FillAttributesControls returns at once and GetAttributeValues copies nothing.
    ''' </summary>
    Dim lstAttributes As List(Of Model.Inventory.Attribute)
    ''' <summary>
    ''' Rebuilt on every bind; the previous table is cleared from the panel and disposed first.
    ''' </summary>
    Dim tbl As TableLayoutPanel
    ''' <summary>
    ''' -1 marks no product; the service calls receive whatever value is set here.
    ''' </summary>
    Public ProductId As Integer = -1
#End Region

#Region "Methods"
    ''' <summary>
    ''' Localization and right-to-left layout are applied after InitializeComponent, so the
    ''' designer-created button already exists.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LocalizeMe()
        Me.SetRTL()
    End Sub
    Private Sub LocalizeMe()
        btnGenerateProducts.SetRes("GenerateProducts")
    End Sub
    ''' <summary>
    ''' The panel stays hidden while rows are built. Each Add method grows tbl.Height by its editor
    ''' height plus 3, and the total then becomes the panel height; two 20-pixel editors give 0 + 23
    ''' + 23 = 46.
    ''' </summary>
    Public Sub BindAttributes()
        PanelControl1.Visible = False

        ' Lets pending paint messages run so the hidden panel is redrawn before the blocking
        ' service call.
        Windows.Forms.Application.DoEvents()

        Using proxy = New WCFReference.WCFServiceProvider
            lstAttributes = proxy.channel.AttributeSetAttributeList(AttributeSetId)
        End Using
        ' Removing the old table matters because FillAttributesControls takes the first control
        ' found with a given "att" name, so leftover editors from an earlier bind could be matched
        ' instead of the new ones.
        If Not (tbl Is Nothing) Then
            PanelControl1.Controls.Clear()
            tbl.Dispose()
        End If

        ' One row per attribute, with the label in column 0 and the editor in column 1; the table
        ' stays invisible until every row is added.
        tbl = New TableLayoutPanel() With {.ColumnCount = 2, .RowCount = lstAttributes.Count, .Visible = False}
        tbl.Height = 0
        tbl.AutoScroll = False
        tbl.AutoSize = True
        tbl.AutoSizeMode = AutoSizeMode.GrowAndShrink
        PanelControl1.Controls.Add(tbl)
        Dim rowNumber As Integer = 0
        For Each itm In lstAttributes


            ' Boolean rows leave column 0 empty; the checkbox variant shows the attribute name as
            ' its own caption instead.
            If itm.AttributeTypeId <> Model.Inventory.Attribute.attributeType.boolean Then
                'Attribute name          
                AddLabel(0, rowNumber, itm)
            End If

            ' An attribute type outside these five cases gets a label row but no editor.
            Select Case itm.AttributeTypeId
                Case Model.Inventory.Attribute.attributeType.text
                    'datatype
                    AddText(1, rowNumber, itm)
                Case Model.Inventory.Attribute.attributeType.numeric
                    AddNumeric(1, rowNumber, itm)
                Case Model.Inventory.Attribute.attributeType.datetime, Model.Inventory.Attribute.attributeType.date


                    AddDateTime(1, rowNumber, itm)
                Case Model.Inventory.Attribute.attributeType.boolean

                    AddBoolean(1, rowNumber, itm)
                Case Model.Inventory.Attribute.attributeType.predifine
                    AddLookupEdit(1, rowNumber, itm)
            End Select
            ' Advanced for every attribute, including those without an editor, so each row index
            ' matches the attribute's position in the list.
            rowNumber += 1
        Next
        PanelControl1.Height = tbl.Height
        tbl.Dock = DockStyle.Fill
        tbl.Visible = True
        PanelControl1.Visible = True
        Windows.Forms.Application.DoEvents()

        ' Only users with the inProduct_New permission get the button shown; it is never set back
        ' to False here, so its starting visibility comes from the designer.
        If LORSAZO.UserPermissions.HasPermission(CurrentUser, "inProduct_New") = True Then
            btnGenerateProducts.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Labels are named "lbl" plus the id, so they never clash with the "att" names used for
    ''' lookups. Text-area labels align to the top so they line up with the tall memo editor.
    ''' </summary>
    Private Sub AddLabel(colNumber As Integer, rowNumber As Integer, itm As Model.Inventory.Attribute)
        Dim lbl = New LabelControl() With {.Name = "lbl" & itm.AttributeId.ToString, .Text = itm.AttributeName & ":"}
        lbl.AutoSizeMode = LabelAutoSizeMode.None
        tbl.Controls.Add(lbl, colNumber, rowNumber)
        lbl.Dock = DockStyle.Fill
        If itm.AttributeTypeId = Model.Inventory.Attribute.attributeType.text AndAlso itm.AttributeDisplayId = Model.Inventory.Attribute.attributeDisplayType.textArea Then
            lbl.Appearance.TextOptions.VAlignment = VertAlignment.Top
        End If
    End Sub
    ''' <summary>
    ''' MaxLength comes from TextLength. Only the single-line variant is marked required for feature
    ''' attributes, and any other display id adds no editor at all.
    ''' </summary>
    Private Sub AddText(colNumber As Integer, rowNumber As Integer, itm As Model.Inventory.Attribute)
        Select Case itm.AttributeDisplayId
            Case Model.Inventory.Attribute.attributeDisplayType.textBox
                Dim txt = New TextEdit() With {.Name = "att" & itm.AttributeId.ToString}
                With txt
                    .Properties.MaxLength = itm.TextLength
                End With
                tbl.Controls.Add(txt, colNumber, rowNumber)
                txt.Dock = DockStyle.Fill
                tbl.Height += txt.Height + 3
                If itm.IsFeature Then
                    txt.SetReqField()
                End If

            Case Model.Inventory.Attribute.attributeDisplayType.textArea

                Dim MemoEdit1 = New MemoEdit() With {.Name = "att" & itm.AttributeId.ToString}
                With MemoEdit1
                    .Properties.MaxLength = itm.TextLength
                End With
                tbl.Controls.Add(MemoEdit1, colNumber, rowNumber)
                MemoEdit1.Dock = DockStyle.Fill
                tbl.Height += MemoEdit1.Height + 3

        End Select
    End Sub
    ''' <summary>
    ''' The spin editor is bounded by NumberMin and NumberMax. DoEvents runs after each numeric row
    ''' is added.
    ''' </summary>
    Private Sub AddNumeric(colNumber As Integer, rowNumber As Integer, ByVal itm As Model.Inventory.Attribute)
        Dim txt = New SpinEdit() With {.Name = "att" & itm.AttributeId.ToString}
        With txt
            .Properties.MinValue = itm.NumberMin
            .Properties.MaxValue = itm.NumberMax
        End With
        tbl.Controls.Add(txt, colNumber, rowNumber)
        txt.Dock = DockStyle.Fill
        With tbl
            .Height += txt.Height + 3
            If itm.IsFeature Then
                txt.SetReqField()
            End If

            Windows.Forms.Application.DoEvents()
        End With
    End Sub
    ''' <summary>
    ''' Date and datetime attributes share DateEdit, and the attribute type picks the display
    ''' format.
    ''' </summary>
    Private Sub AddDateTime(colNumber As Integer, rowNumber As Integer, ByVal itm As Model.Inventory.Attribute)
        Dim txt = New DateEdit() With {.Name = "att" & itm.AttributeId.ToString}
        Select Case itm.AttributeTypeId
            Case Model.Inventory.Attribute.attributeType.date
                txt.FormatAsDate()
            Case Model.Inventory.Attribute.attributeType.datetime
                txt.FormatAsDateTime()
        End Select
        tbl.Controls.Add(txt, colNumber, rowNumber)
        txt.Dock = DockStyle.Fill
        If itm.IsFeature Then
            txt.SetReqField()
        End If
        With tbl
            .Height += txt.Height + 3
        End With
    End Sub
    ''' <summary>
    ''' The YesNo radio group maps Yes to True and No to False, and its height is fixed at 25 before
    ''' it is added, so its row adds 28 to the table height. Neither boolean variant is marked
    ''' required.
    ''' </summary>
    Private Sub AddBoolean(colNumber As Integer, rowNumber As Integer, ByVal itm As Model.Inventory.Attribute)
        Select Case itm.AttributeDisplayId
            Case Model.Inventory.Attribute.attributeDisplayType.YesNo

                Dim txt = New RadioGroup() With {.Name = "att" & itm.AttributeId.ToString}
                txt.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem() With {.Description = "Yes", .Value = True})
                txt.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem() With {.Description = "No", .Value = False})
                txt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                txt.BackColor = System.Drawing.Color.Transparent
                txt.Height = 25
                tbl.Controls.Add(txt, colNumber, rowNumber)
                txt.Dock = DockStyle.Fill
                ' Preselects No, so a product with no stored value saves False for this attribute
                ' unless the user changes it.
                txt.EditValue = False
                With tbl
                    .Height += txt.Height + 3
                End With
            Case Model.Inventory.Attribute.attributeDisplayType.checkbox
                Dim chk = New CheckEdit() With {.Name = "att" & itm.AttributeId.ToString}
                With chk
                    .Text = itm.AttributeName
                End With
                tbl.Controls.Add(chk, colNumber, rowNumber)
                chk.Dock = DockStyle.Fill
                With tbl
                    .Height += chk.Height + 3
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Radio lists and list boxes return early; every other display id falls through to a drop-down
    ''' LookUpEdit. All three variants use LookupId as the value and LookupName as the shown text.
    ''' </summary>
    Private Sub AddLookupEdit(colNumber As Integer, rowNumber As Integer, ByVal itm As Model.Inventory.Attribute)
        Select Case itm.AttributeDisplayId
            Case Model.Inventory.Attribute.attributeDisplayType.radioList
                Dim rdo = New RadioGroup() With {.Name = "att" & itm.AttributeId.ToString}
                For Each lkp In itm.lstAttributeLookupValues
                    ' The item's value is LookupId and its description is LookupName, so EditValue
                    ' holds the id when saving.
                    rdo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(lkp.LookupId, lkp.LookupName))
                Next
                tbl.Controls.Add(rdo, colNumber, rowNumber)
                rdo.Dock = DockStyle.Fill
                tbl.Height += rdo.Height + 3
                Return
            Case Model.Inventory.Attribute.attributeDisplayType.listBox
                Dim lstBox = New ListBoxControl() With {.Name = "att" & itm.AttributeId.ToString}
                lstBox.DataSource = itm.lstAttributeLookupValues
                lstBox.ValueMember = "LookupId"
                lstBox.DisplayMember = "LookupName"
                tbl.Controls.Add(lstBox, colNumber, rowNumber)
                lstBox.Dock = DockStyle.Fill
                tbl.Height += lstBox.Height + 3
                Return
        End Select
        ' FillAttributesControls reads or writes this drop-down only when the display id is
        ' comboBox.
        Dim txt = New LookUpEdit() With {.Name = "att" & itm.AttributeId.ToString, .Text = itm.AttributeName}

        txt.Properties.ShowFooter = False
        txt.Properties.ShowHeader = False
        txt.Properties.NullText = ""
        tbl.Controls.Add(txt, colNumber, rowNumber)
        ' A single LookupName column is shown in the popup, with the header and footer hidden.
        txt.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() With {.FieldName = "LookupName"})

        With txt.Properties
            .DataSource = itm.lstAttributeLookupValues
            .ValueMember = "LookupId"
            .DisplayMember = "LookupName"
        End With
        txt.Dock = DockStyle.Fill
        If itm.IsFeature Then
            txt.SetReqField()
        End If
        With tbl
            .Height += txt.Height + 3
        End With
    End Sub


    ''' <summary>
    ''' Needs ProductId set and BindAttributes already run. Only a result with exactly one row is
    ''' applied; zero or several rows leave the editors as they are. Errors are shown through
    ''' SMessage and not rethrown.
    ''' </summary>
    Public Sub GetAttributeValues()
        Try

            Dim dt As DataTable
            Using proxy = New WCFReference.WCFServiceProvider
                dt = proxy.channel.AttributeValueRow(ProductId)
            End Using
            If dt.Rows.Count = 1 Then
                If lstAttributes IsNot Nothing Then
                    For Each itm In lstAttributes
                        ' Columns are named "col" plus the attribute id, so attribute 7 reads
                        ' column "col7". A DBNull value is stored as is and later skipped when the
                        ' editors are filled.
                        itm.AttributeValue = dt.Rows(0)("col" & itm.AttributeId.ToString)
                    Next
                End If
                FillAttributesControls(FillDirection.AttributesToControls)

            End If
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    ''' <summary>
    ''' The whole list goes to the service together with ProductId, including values unchanged since
    ''' loading. Errors are shown and not rethrown, so callers cannot tell whether the save
    ''' succeeded.
    ''' </summary>
    Public Sub SaveAttributeValues()
        Try
            FillAttributesControls(FillDirection.ControlsToAttributes)
            Using proxy = New WCFReference.WCFServiceProvider
                proxy.channel.AttributeValueSave(ProductId, lstAttributes)
            End Using
        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Each cast below matches the editor that the Add method created for the same type and display
    ''' pair, and each editor is found by its "att" name.
    ''' </summary>
    Private Sub FillAttributesControls(ByVal f As FillDirection)
        Try
            If lstAttributes Is Nothing Then
                Return
            End If

            For Each itm In lstAttributes

                ' Saving visits every attribute; loading skips DBNull values, so those editors
                ' keep their defaults, for example No on a YesNo group.
                If f = FillDirection.ControlsToAttributes OrElse Not IsDBNull(itm.AttributeValue) Then
                    ' The search includes child controls, which is how it reaches editors nested
                    ' in the table inside PanelControl1; index 0 takes the first match.
                    Dim ctrl As Control = Me.Controls.Find("att" & itm.AttributeId.ToString, True)(0)
                    Select Case itm.AttributeTypeId
                        Case Model.Inventory.Attribute.attributeType.text
                            Select Case itm.AttributeDisplayId
                                Case Model.Inventory.Attribute.attributeDisplayType.textBox
                                    Dim txt As TextEdit = ctrl
                                    If f = FillDirection.AttributesToControls Then
                                        txt.Text = itm.AttributeValue
                                    Else
                                        itm.AttributeValue = txt.Text
                                    End If
                                Case Model.Inventory.Attribute.attributeDisplayType.textArea
                                    Dim txt As MemoEdit = ctrl
                                    If f = FillDirection.AttributesToControls Then
                                        txt.Text = itm.AttributeValue
                                    Else
                                        itm.AttributeValue = txt.Text
                                    End If
                            End Select

                        Case Model.Inventory.Attribute.attributeType.numeric
                            ' EditValue keeps the editor's typed value rather than its display
                            ' text.
                            Dim txt As SpinEdit = ctrl
                            If f = FillDirection.AttributesToControls Then
                                txt.EditValue = itm.AttributeValue
                            Else
                                itm.AttributeValue = txt.EditValue
                            End If
                        Case Model.Inventory.Attribute.attributeType.datetime, Model.Inventory.Attribute.attributeType.date
                            Dim txt As DateEdit = ctrl
                            If f = FillDirection.AttributesToControls Then
                                txt.EditValue = itm.AttributeValue
                            Else
                                itm.AttributeValue = txt.EditValue
                            End If
                        Case Model.Inventory.Attribute.attributeType.boolean
                            Select Case itm.AttributeDisplayId
                                Case Model.Inventory.Attribute.attributeDisplayType.YesNo
                                    Dim txt As RadioGroup = ctrl
                                    If f = FillDirection.AttributesToControls Then
                                        txt.EditValue = itm.AttributeValue
                                    Else
                                        itm.AttributeValue = txt.EditValue
                                    End If
                                Case Model.Inventory.Attribute.attributeDisplayType.checkbox
                                    Dim txt As CheckEdit = ctrl
                                    If f = FillDirection.AttributesToControls Then
                                        txt.EditValue = itm.AttributeValue
                                    Else
                                        itm.AttributeValue = txt.EditValue
                                    End If


                            End Select
                        Case Model.Inventory.Attribute.attributeType.predifine

                            Select Case itm.AttributeDisplayId
                                Case Model.Inventory.Attribute.attributeDisplayType.comboBox
                                    Dim txt As LookUpEdit = ctrl
                                    If f = FillDirection.AttributesToControls Then
                                        txt.EditValue = itm.AttributeValue
                                    Else
                                        itm.AttributeValue = txt.EditValue
                                    End If
                                Case Model.Inventory.Attribute.attributeDisplayType.radioList
                                    Dim txt As RadioGroup = ctrl
                                    If f = FillDirection.AttributesToControls Then
                                        txt.EditValue = itm.AttributeValue
                                    Else
                                        itm.AttributeValue = txt.EditValue
                                    End If
                                Case Model.Inventory.Attribute.attributeDisplayType.listBox
                                    ' SelectedValue is the LookupId, because ValueMember was set
                                    ' when the list box was built.
                                    Dim txt As ListBoxControl = ctrl
                                    If f = FillDirection.AttributesToControls Then
                                        txt.SelectedValue = itm.AttributeValue
                                    Else
                                        itm.AttributeValue = txt.SelectedValue
                                    End If
                            End Select
                    End Select

                End If
            Next

        Catch ex As Exception
            SMessage.Show(ex)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Opens the generation form modally for the current attribute set and product, and disposes it
    ''' once it closes.
    ''' </summary>
    Private Sub btnGenerateProducts_Click(sender As Object, e As EventArgs) Handles btnGenerateProducts.Click


        If ProductId <> -1 AndAlso AttributeSetId <> -1 Then
            Dim lstAttb As New GenerateProductsFrm
            lstAttb.AttributeSetId = AttributeSetId
            lstAttb.ProductId = ProductId
            lstAttb.ShowDialog()
            lstAttb.Dispose()

        End If
    End Sub
End Class

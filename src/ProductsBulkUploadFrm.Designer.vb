<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductsBulkUploadFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductsBulkUploadFrm))
        colHasError = New DevExpress.XtraGrid.Columns.GridColumn()
        grdData = New DevExpress.XtraGrid.GridControl()
        grdvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        colErrorText = New DevExpress.XtraGrid.Columns.GridColumn()
        colProductName = New DevExpress.XtraGrid.Columns.GridColumn()
        colUPC = New DevExpress.XtraGrid.Columns.GridColumn()
        colSKU = New DevExpress.XtraGrid.Columns.GridColumn()
        colShortDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        colLongDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        colProductTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        colSCMId = New DevExpress.XtraGrid.Columns.GridColumn()
        colFixedCOG = New DevExpress.XtraGrid.Columns.GridColumn()
        colSalesPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        colCostMethodName = New DevExpress.XtraGrid.Columns.GridColumn()
        SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        grpSave = New DevExpress.XtraEditors.GroupControl()
        btnSave = New DevExpress.XtraEditors.SimpleButton()
        grpUploadData = New DevExpress.XtraEditors.GroupControl()
        lnkDownload = New DevExpress.XtraEditors.HyperlinkLabelControl()
        btnOpenFile = New DevExpress.XtraEditors.SimpleButton()
        grpValidate = New DevExpress.XtraEditors.GroupControl()
        prg = New DevExpress.XtraEditors.ProgressBarControl()
        chkShowErrors = New DevExpress.XtraEditors.CheckEdit()
        btnValidate = New DevExpress.XtraEditors.SimpleButton()
        CType(grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        SplitContainerControl1.Panel1.SuspendLayout()
        CType(SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        SplitContainerControl1.Panel2.SuspendLayout()
        SplitContainerControl1.SuspendLayout()
        CType(grpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        grpSave.SuspendLayout()
        CType(grpUploadData, System.ComponentModel.ISupportInitialize).BeginInit()
        grpUploadData.SuspendLayout()
        CType(grpValidate, System.ComponentModel.ISupportInitialize).BeginInit()
        grpValidate.SuspendLayout()
        CType(prg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(chkShowErrors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' colHasError
        ' 
        colHasError.Caption = "Has Error"
        colHasError.FieldName = "HasError"
        colHasError.Name = "colHasError"
        ' 
        ' grdData
        ' 
        grdData.Dock = DockStyle.Fill
        grdData.Location = New Point(0, 0)
        grdData.MainView = grdvData
        grdData.Name = "grdData"
        grdData.Size = New Size(972, 574)
        grdData.TabIndex = 0
        grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdvData})
        ' 
        ' grdvData
        ' 
        grdvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colHasError, colErrorText, colProductName, colUPC, colSKU, colShortDescription, colLongDesc, colProductTypeName, colSCMId, colFixedCOG, colSalesPrice, colCostMethodName})
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = colHasError
        GridFormatRule1.Name = "Format0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        grdvData.FormatRules.Add(GridFormatRule1)
        grdvData.GridControl = grdData
        grdvData.Name = "grdvData"
        grdvData.OptionsBehavior.Editable = False
        grdvData.OptionsDetail.EnableMasterViewMode = False
        grdvData.OptionsView.ShowGroupPanel = False
        ' 
        ' colErrorText
        ' 
        colErrorText.Caption = "Error Text"
        colErrorText.FieldName = "ErrorText"
        colErrorText.Name = "colErrorText"
        ' 
        ' colProductName
        ' 
        colProductName.Caption = "Produt Name"
        colProductName.FieldName = "ProductName"
        colProductName.Name = "colProductName"
        colProductName.Visible = True
        colProductName.VisibleIndex = 0
        colProductName.Width = 133
        ' 
        ' colUPC
        ' 
        colUPC.Caption = "UPC"
        colUPC.FieldName = "UPC"
        colUPC.Name = "colUPC"
        colUPC.Visible = True
        colUPC.VisibleIndex = 1
        colUPC.Width = 67
        ' 
        ' colSKU
        ' 
        colSKU.Caption = "SKU"
        colSKU.FieldName = "SKU"
        colSKU.Name = "colSKU"
        colSKU.Visible = True
        colSKU.VisibleIndex = 2
        colSKU.Width = 67
        ' 
        ' colShortDescription
        ' 
        colShortDescription.Caption = "Short Desc."
        colShortDescription.FieldName = "ShortDescription"
        colShortDescription.Name = "colShortDescription"
        colShortDescription.Visible = True
        colShortDescription.VisibleIndex = 3
        colShortDescription.Width = 109
        ' 
        ' colLongDesc
        ' 
        colLongDesc.Caption = "Long Desc."
        colLongDesc.FieldName = "LongDescription"
        colLongDesc.Name = "colLongDesc"
        colLongDesc.Visible = True
        colLongDesc.VisibleIndex = 4
        colLongDesc.Width = 200
        ' 
        ' colProductTypeName
        ' 
        colProductTypeName.Caption = "Product Type"
        colProductTypeName.FieldName = "ProductTypeName"
        colProductTypeName.Name = "colProductTypeName"
        colProductTypeName.Visible = True
        colProductTypeName.VisibleIndex = 5
        colProductTypeName.Width = 72
        ' 
        ' colSCMId
        ' 
        colSCMId.Caption = "SCM"
        colSCMId.FieldName = "SCMName"
        colSCMId.Name = "colSCMId"
        colSCMId.Visible = True
        colSCMId.VisibleIndex = 6
        colSCMId.Width = 72
        ' 
        ' colFixedCOG
        ' 
        colFixedCOG.Caption = "Fixed COG"
        colFixedCOG.FieldName = "FixedCOG"
        colFixedCOG.Name = "colFixedCOG"
        colFixedCOG.Visible = True
        colFixedCOG.VisibleIndex = 8
        colFixedCOG.Width = 61
        ' 
        ' colSalesPrice
        ' 
        colSalesPrice.Caption = "Sales Price"
        colSalesPrice.FieldName = "SalesPrice"
        colSalesPrice.Name = "colSalesPrice"
        colSalesPrice.Visible = True
        colSalesPrice.VisibleIndex = 9
        colSalesPrice.Width = 82
        ' 
        ' colCostMethodName
        ' 
        colCostMethodName.Caption = "Costing Method"
        colCostMethodName.FieldName = "CostMethodName"
        colCostMethodName.Name = "colCostMethodName"
        colCostMethodName.Visible = True
        colCostMethodName.VisibleIndex = 7
        colCostMethodName.Width = 91
        ' 
        ' SplitContainerControl1
        ' 
        SplitContainerControl1.Dock = DockStyle.Fill
        SplitContainerControl1.Location = New Point(0, 0)
        SplitContainerControl1.Name = "SplitContainerControl1"
        ' 
        ' SplitContainerControl1.Panel1
        ' 
        SplitContainerControl1.Panel1.Controls.Add(grpSave)
        SplitContainerControl1.Panel1.Controls.Add(grpUploadData)
        SplitContainerControl1.Panel1.Controls.Add(grpValidate)
        SplitContainerControl1.Panel1.Text = "Panel1"
        ' 
        ' SplitContainerControl1.Panel2
        ' 
        SplitContainerControl1.Panel2.Controls.Add(grdData)
        SplitContainerControl1.Panel2.Text = "Panel2"
        SplitContainerControl1.Size = New Size(1153, 574)
        SplitContainerControl1.SplitterPosition = 176
        SplitContainerControl1.TabIndex = 18
        SplitContainerControl1.Text = "SplitContainerControl1"
        ' 
        ' grpSave
        ' 
        grpSave.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        grpSave.CaptionImageOptions.Image = CType(resources.GetObject("grpSave.CaptionImageOptions.Image"), Image)
        grpSave.Controls.Add(btnSave)
        grpSave.Location = New Point(5, 215)
        grpSave.Name = "grpSave"
        grpSave.Size = New Size(167, 63)
        grpSave.TabIndex = 21
        grpSave.Text = "Save Data"
        grpSave.Visible = False
        ' 
        ' btnSave
        ' 
        btnSave.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        btnSave.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        btnSave.Appearance.Options.UseFont = True
        btnSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnSave.ImageOptions.SvgImage = CType(resources.GetObject("btnSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnSave.ImageOptions.SvgImageSize = New Size(16, 16)
        btnSave.Location = New Point(5, 26)
        btnSave.Name = "btnSave"
        btnSave.Size = New Size(155, 25)
        btnSave.TabIndex = 14
        btnSave.Text = "Save"
        ' 
        ' grpUploadData
        ' 
        grpUploadData.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        grpUploadData.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        grpUploadData.CaptionImageOptions.Image = CType(resources.GetObject("grpUploadData.CaptionImageOptions.Image"), Image)
        grpUploadData.Controls.Add(lnkDownload)
        grpUploadData.Controls.Add(btnOpenFile)
        grpUploadData.Location = New Point(5, 5)
        grpUploadData.Name = "grpUploadData"
        grpUploadData.Size = New Size(167, 88)
        grpUploadData.TabIndex = 19
        grpUploadData.Text = "Upload data"
        ' 
        ' lnkDownload
        ' 
        lnkDownload.Cursor = Cursors.Hand
        lnkDownload.Location = New Point(7, 64)
        lnkDownload.Name = "lnkDownload"
        lnkDownload.Size = New Size(117, 13)
        lnkDownload.TabIndex = 28
        lnkDownload.Text = "Download data template"
        ' 
        ' btnOpenFile
        ' 
        btnOpenFile.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        btnOpenFile.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        btnOpenFile.Appearance.Options.UseFont = True
        btnOpenFile.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        btnOpenFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnOpenFile.ImageOptions.SvgImage = CType(resources.GetObject("btnOpenFile.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnOpenFile.ImageOptions.SvgImageSize = New Size(16, 16)
        btnOpenFile.Location = New Point(6, 33)
        btnOpenFile.Name = "btnOpenFile"
        btnOpenFile.Size = New Size(155, 25)
        btnOpenFile.TabIndex = 12
        btnOpenFile.Text = "Open file..."
        ' 
        ' grpValidate
        ' 
        grpValidate.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        grpValidate.CaptionImageOptions.Image = CType(resources.GetObject("grpValidate.CaptionImageOptions.Image"), Image)
        grpValidate.Controls.Add(prg)
        grpValidate.Controls.Add(chkShowErrors)
        grpValidate.Controls.Add(btnValidate)
        grpValidate.Location = New Point(5, 98)
        grpValidate.Name = "grpValidate"
        grpValidate.Size = New Size(167, 112)
        grpValidate.TabIndex = 20
        grpValidate.Text = "Validate data"
        grpValidate.Visible = False
        ' 
        ' prg
        ' 
        prg.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        prg.Location = New Point(6, 86)
        prg.Name = "prg"
        prg.Properties.ShowTitle = True
        prg.Size = New Size(154, 18)
        prg.TabIndex = 37
        prg.Visible = False
        ' 
        ' chkShowErrors
        ' 
        chkShowErrors.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        chkShowErrors.Location = New Point(6, 61)
        chkShowErrors.Name = "chkShowErrors"
        chkShowErrors.Properties.Caption = "Show Errors"
        chkShowErrors.Size = New Size(154, 19)
        chkShowErrors.TabIndex = 36
        ' 
        ' btnValidate
        ' 
        btnValidate.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        btnValidate.Appearance.Font = New Font("Tahoma", 8.25F, FontStyle.Bold)
        btnValidate.Appearance.Options.UseFont = True
        btnValidate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        btnValidate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnValidate.ImageOptions.SvgImage = CType(resources.GetObject("btnValidate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnValidate.ImageOptions.SvgImageSize = New Size(16, 16)
        btnValidate.Location = New Point(6, 30)
        btnValidate.Name = "btnValidate"
        btnValidate.Size = New Size(155, 25)
        btnValidate.TabIndex = 15
        btnValidate.Text = "Validate"
        ' 
        ' ProductsBulkUploadFrm
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1153, 574)
        Controls.Add(SplitContainerControl1)
        Name = "ProductsBulkUploadFrm"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Products Bulk Upload"
        CType(grdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        SplitContainerControl1.ResumeLayout(False)
        CType(grpSave, System.ComponentModel.ISupportInitialize).EndInit()
        grpSave.ResumeLayout(False)
        CType(grpUploadData, System.ComponentModel.ISupportInitialize).EndInit()
        grpUploadData.ResumeLayout(False)
        grpUploadData.PerformLayout()
        CType(grpValidate, System.ComponentModel.ISupportInitialize).EndInit()
        grpValidate.ResumeLayout(False)
        CType(prg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkShowErrors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colHasError As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grpSave As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpUploadData As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lnkDownload As DevExpress.XtraEditors.HyperlinkLabelControl
    Friend WithEvents btnOpenFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpValidate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnValidate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colProductName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSKU As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShortDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLongDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCMId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFixedCOG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSalesPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents chkShowErrors As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colCostMethodName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErrorText As DevExpress.XtraGrid.Columns.GridColumn
End Class

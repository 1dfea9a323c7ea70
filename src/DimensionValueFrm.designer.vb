<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DimensionValueFrm
    Inherits DevExpress.XtraEditors.XtraForm

    'Dialog overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.trvValues = New DevExpress.XtraTreeList.TreeList()
        Me.colDimensionValueId = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colValue = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colValueNo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colAltValueNo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.txtFind = New DevExpress.XtraEditors.ButtonEdit()
        CType(Me.trvValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(403, 492)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(484, 492)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'trvValues
        '
        Me.trvValues.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trvValues.Appearance.FocusedCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.trvValues.Appearance.FocusedCell.Options.UseFont = True
        Me.trvValues.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colDimensionValueId, Me.colValue, Me.colValueNo, Me.colAltValueNo})
        Me.trvValues.Location = New System.Drawing.Point(5, 30)
        Me.trvValues.Name = "trvValues"
        Me.trvValues.OptionsBehavior.Editable = False
        Me.trvValues.OptionsFilter.FilterMode = CType(4, DevExpress.XtraTreeList.FilterMode)
        Me.trvValues.OptionsFind.ShowClearButton = False
        Me.trvValues.OptionsFind.ShowCloseButton = False
        Me.trvValues.OptionsFind.ShowFindButton = False
        Me.trvValues.OptionsView.ShowIndicator = False
        Me.trvValues.SelectImageList = Me.SvgImageCollection1
        Me.trvValues.Size = New System.Drawing.Size(554, 457)
        Me.trvValues.TabIndex = 1
        '
        'colDimensionValueId
        '
        Me.colDimensionValueId.Caption = "ValueId"
        Me.colDimensionValueId.FieldName = "DimensionValueId"
        Me.colDimensionValueId.MinWidth = 52
        Me.colDimensionValueId.Name = "colDimensionValueId"
        '
        'colValue
        '
        Me.colValue.Caption = "Description"
        Me.colValue.FieldName = "Value"
        Me.colValue.MinWidth = 33
        Me.colValue.Name = "colValue"
        Me.colValue.Visible = True
        Me.colValue.VisibleIndex = 0
        Me.colValue.Width = 422
        '
        'colValueNo
        '
        Me.colValueNo.Caption = "#"
        Me.colValueNo.FieldName = "ValueNo"
        Me.colValueNo.Name = "colValueNo"
        Me.colValueNo.Visible = True
        Me.colValueNo.VisibleIndex = 1
        Me.colValueNo.Width = 71
        '
        'colAltValueNo
        '
        Me.colAltValueNo.Caption = "Alt. #"
        Me.colAltValueNo.FieldName = "AltValueNo"
        Me.colAltValueNo.Name = "colAltValueNo"
        Me.colAltValueNo.Visible = True
        Me.colAltValueNo.VisibleIndex = 2
        Me.colAltValueNo.Width = 84
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("open", "image://svgimages/actions/open.svg")
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.Location = New System.Drawing.Point(5, 4)
        Me.txtFind.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.txtFind.Properties.NullValuePrompt = "Search..."
        Me.txtFind.Size = New System.Drawing.Size(553, 20)
        Me.txtFind.TabIndex = 0
        '
        'DimensionValueFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(564, 520)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.trvValues)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DimensionValueFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dimension Value"
        CType(Me.trvValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents trvValues As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colDimensionValueId As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colValue As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents txtFind As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents colValueNo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAltValueNo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchBoxWdg
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.txtSearch = New DevExpress.XtraEditors.ButtonEdit()
        Me.ddlSearchType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.svgSearchType = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlSearchType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgSearchType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSearch
        '
        Me.txtSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearch.Location = New System.Drawing.Point(157, 3)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtSearch.Properties.Appearance.Options.UseFont = True
        Me.txtSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.txtSearch.Size = New System.Drawing.Size(249, 22)
        Me.txtSearch.TabIndex = 2
        '
        'ddlSearchType
        '
        Me.ddlSearchType.Location = New System.Drawing.Point(3, 3)
        Me.ddlSearchType.Name = "ddlSearchType"
        Me.ddlSearchType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ddlSearchType.Properties.Appearance.Options.UseFont = True
        Me.ddlSearchType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ddlSearchType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.ddlSearchType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlSearchType.Size = New System.Drawing.Size(148, 22)
        Me.ddlSearchType.TabIndex = 3
        '
        'svgSearchType
        '
        Me.svgSearchType.Add("open", "image://svgimages/actions/open.svg")
        '
        'SearchBoxWdg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ddlSearchType)
        Me.Controls.Add(Me.txtSearch)
        Me.Name = "SearchBoxWdg"
        Me.Size = New System.Drawing.Size(409, 29)
        CType(Me.txtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlSearchType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgSearchType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSearch As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ddlSearchType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents svgSearchType As DevExpress.Utils.SvgImageCollection
End Class

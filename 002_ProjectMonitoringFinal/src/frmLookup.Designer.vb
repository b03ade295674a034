<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLookup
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
        Me.pnlEquipmentAndRawItemLookup = New DevExpress.XtraEditors.PanelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtItemNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlProjectTemplatesLookup = New DevExpress.XtraEditors.PanelControl()
        Me.txtProjectTemplate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlProjReqMaterials = New DevExpress.XtraEditors.PanelControl()
        Me.txtItemDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtItemCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlSubConBillingLookup = New DevExpress.XtraEditors.PanelControl()
        Me.txtSubConBillProject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubConBillTransNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlEquipmentAndRawItemLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEquipmentAndRawItemLookup.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlProjectTemplatesLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProjectTemplatesLookup.SuspendLayout()
        CType(Me.txtProjectTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlProjReqMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProjReqMaterials.SuspendLayout()
        CType(Me.txtItemDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSubConBillingLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSubConBillingLookup.SuspendLayout()
        CType(Me.txtSubConBillProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubConBillTransNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlEquipmentAndRawItemLookup
        '
        Me.pnlEquipmentAndRawItemLookup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEquipmentAndRawItemLookup.Controls.Add(Me.txtDescription)
        Me.pnlEquipmentAndRawItemLookup.Controls.Add(Me.LabelControl2)
        Me.pnlEquipmentAndRawItemLookup.Controls.Add(Me.txtItemNo)
        Me.pnlEquipmentAndRawItemLookup.Controls.Add(Me.LabelControl1)
        Me.pnlEquipmentAndRawItemLookup.Location = New System.Drawing.Point(-1, -1)
        Me.pnlEquipmentAndRawItemLookup.Name = "pnlEquipmentAndRawItemLookup"
        Me.pnlEquipmentAndRawItemLookup.Size = New System.Drawing.Size(768, 68)
        Me.pnlEquipmentAndRawItemLookup.TabIndex = 0
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(283, 22)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(253, 20)
        Me.txtDescription.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(224, 25)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Description"
        '
        'txtItemNo
        '
        Me.txtItemNo.Location = New System.Drawing.Point(57, 22)
        Me.txtItemNo.Name = "txtItemNo"
        Me.txtItemNo.Size = New System.Drawing.Size(136, 20)
        Me.txtItemNo.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Item No"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(-1, 64)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(767, 503)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(663, 573)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(98, 40)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Close"
        '
        'cmdSelect
        '
        Me.cmdSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSelect.Location = New System.Drawing.Point(561, 573)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(98, 40)
        Me.cmdSelect.TabIndex = 3
        Me.cmdSelect.Text = "&Select"
        '
        'pnlProjectTemplatesLookup
        '
        Me.pnlProjectTemplatesLookup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProjectTemplatesLookup.Controls.Add(Me.txtProjectTemplate)
        Me.pnlProjectTemplatesLookup.Controls.Add(Me.LabelControl3)
        Me.pnlProjectTemplatesLookup.Location = New System.Drawing.Point(-1, -1)
        Me.pnlProjectTemplatesLookup.Name = "pnlProjectTemplatesLookup"
        Me.pnlProjectTemplatesLookup.Size = New System.Drawing.Size(768, 68)
        Me.pnlProjectTemplatesLookup.TabIndex = 4
        '
        'txtProjectTemplate
        '
        Me.txtProjectTemplate.Location = New System.Drawing.Point(107, 22)
        Me.txtProjectTemplate.Name = "txtProjectTemplate"
        Me.txtProjectTemplate.Size = New System.Drawing.Size(253, 20)
        Me.txtProjectTemplate.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(18, 25)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Template Name"
        '
        'pnlProjReqMaterials
        '
        Me.pnlProjReqMaterials.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProjReqMaterials.Controls.Add(Me.txtItemDescription)
        Me.pnlProjReqMaterials.Controls.Add(Me.LabelControl5)
        Me.pnlProjReqMaterials.Controls.Add(Me.txtItemCode)
        Me.pnlProjReqMaterials.Controls.Add(Me.LabelControl4)
        Me.pnlProjReqMaterials.Location = New System.Drawing.Point(-1, -1)
        Me.pnlProjReqMaterials.Name = "pnlProjReqMaterials"
        Me.pnlProjReqMaterials.Size = New System.Drawing.Size(768, 68)
        Me.pnlProjReqMaterials.TabIndex = 5
        '
        'txtItemDescription
        '
        Me.txtItemDescription.Location = New System.Drawing.Point(295, 22)
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Size = New System.Drawing.Size(269, 20)
        Me.txtItemDescription.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(211, 25)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Item Description"
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(74, 22)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(119, 20)
        Me.txtItemCode.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(18, 25)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Item Code"
        '
        'pnlSubConBillingLookup
        '
        Me.pnlSubConBillingLookup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSubConBillingLookup.Controls.Add(Me.txtSubConBillProject)
        Me.pnlSubConBillingLookup.Controls.Add(Me.LabelControl6)
        Me.pnlSubConBillingLookup.Controls.Add(Me.txtSubConBillTransNo)
        Me.pnlSubConBillingLookup.Controls.Add(Me.LabelControl7)
        Me.pnlSubConBillingLookup.Location = New System.Drawing.Point(-1, -1)
        Me.pnlSubConBillingLookup.Name = "pnlSubConBillingLookup"
        Me.pnlSubConBillingLookup.Size = New System.Drawing.Size(768, 68)
        Me.pnlSubConBillingLookup.TabIndex = 6
        '
        'txtSubConBillProject
        '
        Me.txtSubConBillProject.Location = New System.Drawing.Point(295, 22)
        Me.txtSubConBillProject.Name = "txtSubConBillProject"
        Me.txtSubConBillProject.Size = New System.Drawing.Size(269, 20)
        Me.txtSubConBillProject.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(211, 25)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "Project Name"
        '
        'txtSubConBillTransNo
        '
        Me.txtSubConBillTransNo.Location = New System.Drawing.Point(74, 22)
        Me.txtSubConBillTransNo.Name = "txtSubConBillTransNo"
        Me.txtSubConBillTransNo.Size = New System.Drawing.Size(119, 20)
        Me.txtSubConBillTransNo.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(18, 25)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl7.TabIndex = 2
        Me.LabelControl7.Text = "Trans No"
        '
        'frmLookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 621)
        Me.Controls.Add(Me.pnlSubConBillingLookup)
        Me.Controls.Add(Me.pnlProjReqMaterials)
        Me.Controls.Add(Me.pnlProjectTemplatesLookup)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.pnlEquipmentAndRawItemLookup)
        Me.Name = "frmLookup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lookup"
        CType(Me.pnlEquipmentAndRawItemLookup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEquipmentAndRawItemLookup.ResumeLayout(False)
        Me.pnlEquipmentAndRawItemLookup.PerformLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlProjectTemplatesLookup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProjectTemplatesLookup.ResumeLayout(False)
        Me.pnlProjectTemplatesLookup.PerformLayout()
        CType(Me.txtProjectTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlProjReqMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProjReqMaterials.ResumeLayout(False)
        Me.pnlProjReqMaterials.PerformLayout()
        CType(Me.txtItemDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSubConBillingLookup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSubConBillingLookup.ResumeLayout(False)
        Me.pnlSubConBillingLookup.PerformLayout()
        CType(Me.txtSubConBillProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubConBillTransNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlEquipmentAndRawItemLookup As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtItemNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlProjectTemplatesLookup As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtProjectTemplate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlProjReqMaterials As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtItemDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtItemCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlSubConBillingLookup As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSubConBillProject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubConBillTransNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequests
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colFULLYSERVED = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtPreparedBy = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContract = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRequestNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colINDEXER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTRANSDATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTRANSNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPROJECT_INDEXER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colREMARKS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAPPROVEDBY_INDEXER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPREPAREDBY_INDEXER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAPPROVED = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOMPANYNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLOCATION = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCONTRACTNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDISAPPROVED = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAPPROVAL_REMARKS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtPreparedBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContract.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRequestNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colFULLYSERVED
        '
        Me.colFULLYSERVED.Caption = "Served"
        Me.colFULLYSERVED.FieldName = "FULLYSERVED"
        Me.colFULLYSERVED.Name = "colFULLYSERVED"
        Me.colFULLYSERVED.OptionsColumn.AllowEdit = False
        Me.colFULLYSERVED.Visible = True
        Me.colFULLYSERVED.VisibleIndex = 8
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.txtPreparedBy)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtContract)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtRequestNo)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(993, 84)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Filter/Search"
        '
        'txtPreparedBy
        '
        Me.txtPreparedBy.Location = New System.Drawing.Point(554, 43)
        Me.txtPreparedBy.Name = "txtPreparedBy"
        Me.txtPreparedBy.Size = New System.Drawing.Size(130, 20)
        Me.txtPreparedBy.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(485, 46)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Prepared By:"
        '
        'txtContract
        '
        Me.txtContract.Location = New System.Drawing.Point(327, 43)
        Me.txtContract.Name = "txtContract"
        Me.txtContract.Size = New System.Drawing.Size(130, 20)
        Me.txtContract.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(245, 46)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Contract Name:"
        '
        'txtRequestNo
        '
        Me.txtRequestNo.Location = New System.Drawing.Point(85, 43)
        Me.txtRequestNo.Name = "txtRequestNo"
        Me.txtRequestNo.Size = New System.Drawing.Size(130, 20)
        Me.txtRequestNo.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 46)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Request No."
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(3, 95)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(993, 493)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colINDEXER, Me.colTRANSDATE, Me.colTRANSNO, Me.colPROJECT_INDEXER, Me.colREMARKS, Me.colAPPROVEDBY_INDEXER, Me.colPREPAREDBY_INDEXER, Me.colAPPROVED, Me.colCOMPANYNAME, Me.colLOCATION, Me.colCONTRACTNAME, Me.colName, Me.colDISAPPROVED, Me.colAPPROVAL_REMARKS, Me.colFULLYSERVED})
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colFULLYSERVED
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colINDEXER
        '
        Me.colINDEXER.FieldName = "INDEXER"
        Me.colINDEXER.Name = "colINDEXER"
        '
        'colTRANSDATE
        '
        Me.colTRANSDATE.Caption = "Date"
        Me.colTRANSDATE.FieldName = "TRANSDATE"
        Me.colTRANSDATE.Name = "colTRANSDATE"
        Me.colTRANSDATE.Visible = True
        Me.colTRANSDATE.VisibleIndex = 1
        '
        'colTRANSNO
        '
        Me.colTRANSNO.Caption = "Request No."
        Me.colTRANSNO.FieldName = "TRANSNO"
        Me.colTRANSNO.Name = "colTRANSNO"
        Me.colTRANSNO.Visible = True
        Me.colTRANSNO.VisibleIndex = 0
        Me.colTRANSNO.Width = 197
        '
        'colPROJECT_INDEXER
        '
        Me.colPROJECT_INDEXER.FieldName = "PROJECT_INDEXER"
        Me.colPROJECT_INDEXER.Name = "colPROJECT_INDEXER"
        '
        'colREMARKS
        '
        Me.colREMARKS.Caption = "Remarks"
        Me.colREMARKS.FieldName = "REMARKS"
        Me.colREMARKS.Name = "colREMARKS"
        Me.colREMARKS.Visible = True
        Me.colREMARKS.VisibleIndex = 4
        '
        'colAPPROVEDBY_INDEXER
        '
        Me.colAPPROVEDBY_INDEXER.FieldName = "APPROVEDBY_INDEXER"
        Me.colAPPROVEDBY_INDEXER.Name = "colAPPROVEDBY_INDEXER"
        '
        'colPREPAREDBY_INDEXER
        '
        Me.colPREPAREDBY_INDEXER.FieldName = "PREPAREDBY_INDEXER"
        Me.colPREPAREDBY_INDEXER.Name = "colPREPAREDBY_INDEXER"
        Me.colPREPAREDBY_INDEXER.Width = 163
        '
        'colAPPROVED
        '
        Me.colAPPROVED.Caption = "Approved"
        Me.colAPPROVED.FieldName = "APPROVED"
        Me.colAPPROVED.Name = "colAPPROVED"
        Me.colAPPROVED.Visible = True
        Me.colAPPROVED.VisibleIndex = 5
        '
        'colCOMPANYNAME
        '
        Me.colCOMPANYNAME.Caption = "Customer/Client"
        Me.colCOMPANYNAME.FieldName = "COMPANYNAME"
        Me.colCOMPANYNAME.Name = "colCOMPANYNAME"
        Me.colCOMPANYNAME.Width = 152
        '
        'colLOCATION
        '
        Me.colLOCATION.Caption = "Location"
        Me.colLOCATION.FieldName = "LOCATION"
        Me.colLOCATION.Name = "colLOCATION"
        Me.colLOCATION.Width = 132
        '
        'colCONTRACTNAME
        '
        Me.colCONTRACTNAME.Caption = "Contract Name"
        Me.colCONTRACTNAME.FieldName = "CONTRACTNAME"
        Me.colCONTRACTNAME.Name = "colCONTRACTNAME"
        Me.colCONTRACTNAME.Visible = True
        Me.colCONTRACTNAME.VisibleIndex = 2
        Me.colCONTRACTNAME.Width = 130
        '
        'colName
        '
        Me.colName.Caption = "Prepared By"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 3
        Me.colName.Width = 123
        '
        'colDISAPPROVED
        '
        Me.colDISAPPROVED.Caption = "Dis-Approved"
        Me.colDISAPPROVED.FieldName = "DISAPPROVED"
        Me.colDISAPPROVED.Name = "colDISAPPROVED"
        Me.colDISAPPROVED.Visible = True
        Me.colDISAPPROVED.VisibleIndex = 6
        Me.colDISAPPROVED.Width = 111
        '
        'colAPPROVAL_REMARKS
        '
        Me.colAPPROVAL_REMARKS.Caption = "Approve/Dis Approve Remarks"
        Me.colAPPROVAL_REMARKS.FieldName = "APPROVAL_REMARKS"
        Me.colAPPROVAL_REMARKS.Name = "colAPPROVAL_REMARKS"
        Me.colAPPROVAL_REMARKS.Visible = True
        Me.colAPPROVAL_REMARKS.VisibleIndex = 7
        Me.colAPPROVAL_REMARKS.Width = 198
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEdit.Location = New System.Drawing.Point(678, 594)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(103, 34)
        Me.cmdEdit.TabIndex = 12
        Me.cmdEdit.Text = "&Edit"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Location = New System.Drawing.Point(787, 594)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(103, 34)
        Me.cmdNew.TabIndex = 11
        Me.cmdNew.Text = "&New"
        '
        'cmdDetails
        '
        Me.cmdDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDetails.Location = New System.Drawing.Point(460, 594)
        Me.cmdDetails.Name = "cmdDetails"
        Me.cmdDetails.Size = New System.Drawing.Size(103, 34)
        Me.cmdDetails.TabIndex = 10
        Me.cmdDetails.Text = "&Details"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Location = New System.Drawing.Point(569, 594)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(103, 34)
        Me.cmdRefresh.TabIndex = 9
        Me.cmdRefresh.Text = "&Refresh"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(896, 594)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(93, 34)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "&Close"
        '
        'frmRequests
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 640)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdDetails)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "frmRequests"
        Me.Text = "Requests"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtPreparedBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContract.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRequestNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtPreparedBy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContract As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRequestNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colINDEXER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANSDATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANSNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPROJECT_INDEXER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREMARKS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAPPROVEDBY_INDEXER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPREPAREDBY_INDEXER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAPPROVED As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMPANYNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLOCATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCONTRACTNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDISAPPROVED As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAPPROVAL_REMARKS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFULLYSERVED As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
End Class

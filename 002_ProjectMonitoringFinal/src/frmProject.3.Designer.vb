Public Partial Class frmProject
    Inherits DevExpress.XtraEditors.XtraForm

End Class

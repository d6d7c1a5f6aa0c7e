Partial Class XtraParallelSetting
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class

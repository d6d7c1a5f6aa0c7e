Partial Class XtraTimeOfficePolicyNew
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class

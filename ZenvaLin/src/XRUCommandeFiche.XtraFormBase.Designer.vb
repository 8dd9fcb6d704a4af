Partial Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

End Class

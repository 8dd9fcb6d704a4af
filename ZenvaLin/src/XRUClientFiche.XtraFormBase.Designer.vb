Partial Class XRUClientFiche
    Inherits DevExpress.XtraEditors.XtraForm

End Class

Partial Class IXNERIX_Lease
    Inherits System.Windows.Forms.Form


End Class

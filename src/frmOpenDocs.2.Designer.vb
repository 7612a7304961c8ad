Partial Class frmOpenDocs
    Inherits System.Windows.Forms.Form


End Class

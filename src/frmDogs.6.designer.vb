Partial Class frmDogs
    Inherits System.Windows.Forms.Form

End Class

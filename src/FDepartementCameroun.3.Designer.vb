Partial Class FDepartementCameroun
    Inherits System.Windows.Forms.Form

End Class

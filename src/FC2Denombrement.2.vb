Partial Public Class FC2Denombrement
    Inherits System.Windows.Forms.Form

End Class

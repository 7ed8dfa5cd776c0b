Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

End Class

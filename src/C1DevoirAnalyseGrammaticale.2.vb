Partial Public Class C1DevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

End Class

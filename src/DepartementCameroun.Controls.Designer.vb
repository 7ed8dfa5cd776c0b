Partial Class DepartementCameroun
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents DepartCamer As System.Windows.Forms.PictureBox
    Friend WithEvents ChkLogonEtChari As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoDanay As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoKani As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDiamare As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoSava As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoTsanaga As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNoun As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNde As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHautNkam As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMenoua As System.Windows.Forms.RadioButton
    Friend WithEvents Chkbamboutos As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMifi As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHautsPlateaux As System.Windows.Forms.RadioButton
    Friend WithEvents ChkkoungKhi As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoLouti As System.Windows.Forms.RadioButton
    Friend WithEvents ChkBenoue As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoRey As System.Windows.Forms.RadioButton
    Friend WithEvents ChkFaro As System.Windows.Forms.RadioButton
    Friend WithEvents ChkFaroEtDeo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkVina As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMbere As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDjerem As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoBanyo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkBoumbaEtNgoko As System.Windows.Forms.RadioButton
    Friend WithEvents ChkKadey As System.Windows.Forms.RadioButton
    Friend WithEvents ChkLomEtDjerem As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHautNyong As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMbamEtKim As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHauteSanaga As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNyongEtMfoumou As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDjaEtLobo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMvila As System.Windows.Forms.RadioButton
    Friend WithEvents ChkValleeDuNtem As System.Windows.Forms.RadioButton
    Friend WithEvents ChkOcean As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNyongEtKelle As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMbamEtInoubou As System.Windows.Forms.RadioButton
    Friend WithEvents ChkLekie As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMefouEtAfamba As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMefouEtAkono As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNyongEtSoo As System.Windows.Forms.RadioButton
End Class

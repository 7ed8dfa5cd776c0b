Partial Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatriceSYVEBEX))
        Me.Lon1 = New System.Windows.Forms.TextBox()
        Me.Lon2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnValider = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.SolutionQuestion = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Reponse2Ok = New System.Windows.Forms.TextBox()
        Me.Reponse2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DistMN = New System.Windows.Forms.TextBox()
        Me.DistAC = New System.Windows.Forms.TextBox()
        Me.Enoncer = New System.Windows.Forms.Label()
        Me.masquer1 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.RaterSurface = New System.Windows.Forms.Label()
        Me.RaterPerimetre = New System.Windows.Forms.Label()
        Me.Choix = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.S1 = New System.Windows.Forms.TextBox()
        Me.Hauteur = New System.Windows.Forms.TextBox()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Lon3 = New System.Windows.Forms.TextBox()
        Me.Haut = New System.Windows.Forms.TextBox()
        Me.Masquer3 = New System.Windows.Forms.TextBox()
        Me.Acollade = New System.Windows.Forms.PictureBox()
        Me.Tampon1 = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.TriangleQuelconque = New System.Windows.Forms.PictureBox()
        Me.TriangleIsocele = New System.Windows.Forms.PictureBox()
        Me.TriangleEquilateral = New System.Windows.Forms.PictureBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Ordre = New System.Windows.Forms.TextBox()
        Me.Demonstration = New System.Windows.Forms.Label()
        Me.DistBN = New System.Windows.Forms.TextBox()
        Me.DistBM = New System.Windows.Forms.TextBox()
        Me.S2 = New System.Windows.Forms.TextBox()
        Me.Formule = New System.Windows.Forms.Label()
        Me.Solution = New System.Windows.Forms.TextBox()
        Me.Systeme = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Masque1 = New System.Windows.Forms.TextBox()
        Me.solutiony3 = New System.Windows.Forms.TextBox()
        Me.solutiony2 = New System.Windows.Forms.TextBox()
        Me.solutiony = New System.Windows.Forms.TextBox()
        Me.solutionx3 = New System.Windows.Forms.TextBox()
        Me.solutionx2 = New System.Windows.Forms.TextBox()
        Me.solutionx = New System.Windows.Forms.TextBox()
        Me.DeterminantY2 = New System.Windows.Forms.TextBox()
        Me.DeterminantY = New System.Windows.Forms.TextBox()
        Me.DeterminantX2 = New System.Windows.Forms.TextBox()
        Me.DeterminantX = New System.Windows.Forms.TextBox()
        Me.Determinant2 = New System.Windows.Forms.TextBox()
        Me.Determinant = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Masque2 = New System.Windows.Forms.TextBox()
        Me.Subtitu6 = New System.Windows.Forms.TextBox()
        Me.Subtitu5 = New System.Windows.Forms.TextBox()
        Me.Subtitu4 = New System.Windows.Forms.TextBox()
        Me.Subtitu3 = New System.Windows.Forms.TextBox()
        Me.Subtitu2 = New System.Windows.Forms.TextBox()
        Me.Subtitu1 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Masque3 = New System.Windows.Forms.TextBox()
        Me.solux2 = New System.Windows.Forms.TextBox()
        Me.soluy2 = New System.Windows.Forms.TextBox()
        Me.solux1 = New System.Windows.Forms.TextBox()
        Me.soluy1 = New System.Windows.Forms.TextBox()
        Me.Lineairex4 = New System.Windows.Forms.TextBox()
        Me.Lineairey4 = New System.Windows.Forms.TextBox()
        Me.Lineairex2 = New System.Windows.Forms.TextBox()
        Me.Lineairey2 = New System.Windows.Forms.TextBox()
        Me.Coefx1 = New System.Windows.Forms.TextBox()
        Me.Coefy1 = New System.Windows.Forms.TextBox()
        Me.Coefx2 = New System.Windows.Forms.TextBox()
        Me.Lineairex3 = New System.Windows.Forms.TextBox()
        Me.Coefy2 = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Lineairey3 = New System.Windows.Forms.TextBox()
        Me.Lineairex = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Lineairey = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.equa1 = New System.Windows.Forms.TextBox()
        Me.equa2 = New System.Windows.Forms.TextBox()
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.Nbre1 = New System.Windows.Forms.TextBox()
        Me.Nbre2 = New System.Windows.Forms.TextBox()
        Me.Nbre3 = New System.Windows.Forms.TextBox()
        Me.Nbre4 = New System.Windows.Forms.TextBox()
        Me.Nbre5 = New System.Windows.Forms.TextBox()
        Me.Tampon2 = New System.Windows.Forms.TextBox()
        Me.Nbre6 = New System.Windows.Forms.TextBox()
        Me.Entree1 = New System.Windows.Forms.TextBox()
        Me.Entree2 = New System.Windows.Forms.TextBox()
        Me.Entree3 = New System.Windows.Forms.TextBox()
        Me.Entree4 = New System.Windows.Forms.TextBox()
        Me.Entree5 = New System.Windows.Forms.TextBox()
        Me.Entree6 = New System.Windows.Forms.TextBox()
        Me.Figure = New System.Windows.Forms.PictureBox()
        Me.Entree7 = New System.Windows.Forms.TextBox()
        Me.Nbre7 = New System.Windows.Forms.TextBox()
        Me.ImageFormule = New System.Windows.Forms.PictureBox()
        Me.BtnEffacer = New System.Windows.Forms.Button()
        Me.ValeurACalculer = New System.Windows.Forms.ComboBox()
        Me.ImageFormule2 = New System.Windows.Forms.PictureBox()
        Me.Fraction = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Masquefrac = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SigneFrac6 = New System.Windows.Forms.TextBox()
        Me.SigneFrac5 = New System.Windows.Forms.TextBox()
        Me.SigneFrac4 = New System.Windows.Forms.TextBox()
        Me.SigneFrac3 = New System.Windows.Forms.TextBox()
        Me.FracS18 = New System.Windows.Forms.TextBox()
        Me.FracS16 = New System.Windows.Forms.TextBox()
        Me.SigneFrac2 = New System.Windows.Forms.TextBox()
        Me.FracS14 = New System.Windows.Forms.TextBox()
        Me.FracS10 = New System.Windows.Forms.TextBox()
        Me.FracS12 = New System.Windows.Forms.TextBox()
        Me.FracS17 = New System.Windows.Forms.TextBox()
        Me.FracS8 = New System.Windows.Forms.TextBox()
        Me.FracS15 = New System.Windows.Forms.TextBox()
        Me.SigneFrac1 = New System.Windows.Forms.TextBox()
        Me.FracS13 = New System.Windows.Forms.TextBox()
        Me.FracS9 = New System.Windows.Forms.TextBox()
        Me.FracS11 = New System.Windows.Forms.TextBox()
        Me.FracS7 = New System.Windows.Forms.TextBox()
        Me.FracS6 = New System.Windows.Forms.TextBox()
        Me.FracS5 = New System.Windows.Forms.TextBox()
        Me.FracS4 = New System.Windows.Forms.TextBox()
        Me.FracS3 = New System.Windows.Forms.TextBox()
        Me.FracS2 = New System.Windows.Forms.TextBox()
        Me.FracS1 = New System.Windows.Forms.TextBox()
        Me.RacineCarre = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.cacher1 = New System.Windows.Forms.TextBox()
        Me.SigneRac4 = New System.Windows.Forms.TextBox()
        Me.Coef6 = New System.Windows.Forms.TextBox()
        Me.Coef4 = New System.Windows.Forms.TextBox()
        Me.Coef3 = New System.Windows.Forms.TextBox()
        Me.Coef5 = New System.Windows.Forms.TextBox()
        Me.SigneRac3 = New System.Windows.Forms.TextBox()
        Me.SigneRac2 = New System.Windows.Forms.TextBox()
        Me.Rac6 = New System.Windows.Forms.TextBox()
        Me.FormuleRac = New System.Windows.Forms.TextBox()
        Me.Rac4 = New System.Windows.Forms.TextBox()
        Me.Rac5 = New System.Windows.Forms.TextBox()
        Me.SymboleRac4 = New System.Windows.Forms.PictureBox()
        Me.SymboleRac6 = New System.Windows.Forms.PictureBox()
        Me.Rac3 = New System.Windows.Forms.TextBox()
        Me.SymboleRac3 = New System.Windows.Forms.PictureBox()
        Me.SymboleRac5 = New System.Windows.Forms.PictureBox()
        Me.SigneRac1 = New System.Windows.Forms.TextBox()
        Me.Rac7 = New System.Windows.Forms.TextBox()
        Me.Rac2 = New System.Windows.Forms.TextBox()
        Me.Coef2 = New System.Windows.Forms.TextBox()
        Me.Coef1 = New System.Windows.Forms.TextBox()
        Me.Rac1 = New System.Windows.Forms.TextBox()
        Me.SymboleRac7 = New System.Windows.Forms.PictureBox()
        Me.SymboleRac2 = New System.Windows.Forms.PictureBox()
        Me.SymboleRac1 = New System.Windows.Forms.PictureBox()
        Me.Operation = New System.Windows.Forms.TabPage()
        Me.cacher2 = New System.Windows.Forms.TextBox()
        Me.Egal3 = New System.Windows.Forms.TextBox()
        Me.Egal2 = New System.Windows.Forms.TextBox()
        Me.signe5 = New System.Windows.Forms.TextBox()
        Me.Egal5 = New System.Windows.Forms.TextBox()
        Me.Egal4 = New System.Windows.Forms.TextBox()
        Me.Egal1 = New System.Windows.Forms.TextBox()
        Me.signe3 = New System.Windows.Forms.TextBox()
        Me.signe4 = New System.Windows.Forms.TextBox()
        Me.signe2 = New System.Windows.Forms.TextBox()
        Me.cofd3 = New System.Windows.Forms.TextBox()
        Me.signe1 = New System.Windows.Forms.TextBox()
        Me.cofbb = New System.Windows.Forms.TextBox()
        Me.cofd2 = New System.Windows.Forms.TextBox()
        Me.cofc3 = New System.Windows.Forms.TextBox()
        Me.cofd1 = New System.Windows.Forms.TextBox()
        Me.cofcd = New System.Windows.Forms.TextBox()
        Me.Cofac = New System.Windows.Forms.TextBox()
        Me.cofc2 = New System.Windows.Forms.TextBox()
        Me.cofa3 = New System.Windows.Forms.TextBox()
        Me.cofc1 = New System.Windows.Forms.TextBox()
        Me.cofa2 = New System.Windows.Forms.TextBox()
        Me.cofabcd2 = New System.Windows.Forms.TextBox()
        Me.cofabcd = New System.Windows.Forms.TextBox()
        Me.cofb3 = New System.Windows.Forms.TextBox()
        Me.cofab = New System.Windows.Forms.TextBox()
        Me.cofa1 = New System.Windows.Forms.TextBox()
        Me.cofb2 = New System.Windows.Forms.TextBox()
        Me.racine6 = New System.Windows.Forms.PictureBox()
        Me.cofb1 = New System.Windows.Forms.TextBox()
        Me.racine5 = New System.Windows.Forms.PictureBox()
        Me.racine7 = New System.Windows.Forms.PictureBox()
        Me.racine4 = New System.Windows.Forms.PictureBox()
        Me.racine3 = New System.Windows.Forms.PictureBox()
        Me.racine2 = New System.Windows.Forms.PictureBox()
        Me.racine1 = New System.Windows.Forms.PictureBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.cacher3 = New System.Windows.Forms.TextBox()
        Me.EgalDiv2 = New System.Windows.Forms.TextBox()
        Me.EgalDiv1 = New System.Windows.Forms.TextBox()
        Me.Cofddiv3 = New System.Windows.Forms.TextBox()
        Me.Cofddiv2 = New System.Windows.Forms.TextBox()
        Me.Cofbdiv3 = New System.Windows.Forms.TextBox()
        Me.Cofbdiv2 = New System.Windows.Forms.TextBox()
        Me.Cofcdiv3 = New System.Windows.Forms.TextBox()
        Me.Cofcdiv2 = New System.Windows.Forms.TextBox()
        Me.SigneDiv2 = New System.Windows.Forms.TextBox()
        Me.SigneDiv1 = New System.Windows.Forms.TextBox()
        Me.Cofadiv3 = New System.Windows.Forms.TextBox()
        Me.Cofadiv2 = New System.Windows.Forms.TextBox()
        Me.Cofcdiv1 = New System.Windows.Forms.TextBox()
        Me.Cofadiv1 = New System.Windows.Forms.TextBox()
        Me.RacineDiv7 = New System.Windows.Forms.PictureBox()
        Me.RacineDiv6 = New System.Windows.Forms.PictureBox()
        Me.Cofddiv1 = New System.Windows.Forms.TextBox()
        Me.RacineDiv4 = New System.Windows.Forms.PictureBox()
        Me.Cofbdiv1 = New System.Windows.Forms.TextBox()
        Me.RacineDiv5 = New System.Windows.Forms.PictureBox()
        Me.RacineDiv2 = New System.Windows.Forms.PictureBox()
        Me.RacineDiv3 = New System.Windows.Forms.PictureBox()
        Me.RacineDiv1 = New System.Windows.Forms.PictureBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.cacher4 = New System.Windows.Forms.TextBox()
        Me.EgalConj1 = New System.Windows.Forms.TextBox()
        Me.SigneConj2 = New System.Windows.Forms.TextBox()
        Me.SigneConj1 = New System.Windows.Forms.TextBox()
        Me.Cofdconj2 = New System.Windows.Forms.TextBox()
        Me.Cofdconj1 = New System.Windows.Forms.TextBox()
        Me.Cofcconj2 = New System.Windows.Forms.TextBox()
        Me.Cofcconj1 = New System.Windows.Forms.TextBox()
        Me.Cofaconj2 = New System.Windows.Forms.TextBox()
        Me.Cofbconj2 = New System.Windows.Forms.TextBox()
        Me.Cofaconj1 = New System.Windows.Forms.TextBox()
        Me.RacineConj4 = New System.Windows.Forms.PictureBox()
        Me.Cofbconj1 = New System.Windows.Forms.TextBox()
        Me.RacineConj3 = New System.Windows.Forms.PictureBox()
        Me.RacineConj2 = New System.Windows.Forms.PictureBox()
        Me.RacineConj1 = New System.Windows.Forms.PictureBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.cofdsans3 = New System.Windows.Forms.TextBox()
        Me.cofdsans4 = New System.Windows.Forms.TextBox()
        Me.cofdsans2 = New System.Windows.Forms.TextBox()
        Me.cofbsans4 = New System.Windows.Forms.TextBox()
        Me.cofddsans3 = New System.Windows.Forms.TextBox()
        Me.cofbsans2 = New System.Windows.Forms.TextBox()
        Me.cofdsans1 = New System.Windows.Forms.TextBox()
        Me.signesans8 = New System.Windows.Forms.TextBox()
        Me.signesans5 = New System.Windows.Forms.TextBox()
        Me.signesans7 = New System.Windows.Forms.TextBox()
        Me.cofbsans1 = New System.Windows.Forms.TextBox()
        Me.signesans3 = New System.Windows.Forms.TextBox()
        Me.signesans6 = New System.Windows.Forms.TextBox()
        Me.signesans4 = New System.Windows.Forms.TextBox()
        Me.signesans1 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.cofsansracine = New System.Windows.Forms.TextBox()
        Me.cofcsans3 = New System.Windows.Forms.TextBox()
        Me.signesans2 = New System.Windows.Forms.TextBox()
        Me.cofcsans2 = New System.Windows.Forms.TextBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.cofcsans4 = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.cofccsans3 = New System.Windows.Forms.TextBox()
        Me.cofasans4 = New System.Windows.Forms.TextBox()
        Me.cofcsans1 = New System.Windows.Forms.TextBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.cofasans2 = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.cofasans1 = New System.Windows.Forms.TextBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.cacher6 = New System.Windows.Forms.TextBox()
        Me.factoa4 = New System.Windows.Forms.TextBox()
        Me.factoa3 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.factox4 = New System.Windows.Forms.TextBox()
        Me.factox3 = New System.Windows.Forms.TextBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.factoa2 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.factoa1 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.factox2 = New System.Windows.Forms.TextBox()
        Me.factox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.Puissances = New System.Windows.Forms.TabControl()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.masquerpuissance = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.puia = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.calpuisance = New System.Windows.Forms.TextBox()
        Me.puinbrea = New System.Windows.Forms.TextBox()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.masquepuissanceaddition = New System.Windows.Forms.TextBox()
        Me.puiAdd2 = New System.Windows.Forms.TextBox()
        Me.puiAdd1 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.PuiAdd = New System.Windows.Forms.TextBox()
        Me.PuiAdda2 = New System.Windows.Forms.TextBox()
        Me.PuiAddb2 = New System.Windows.Forms.TextBox()
        Me.PuiAddb1 = New System.Windows.Forms.TextBox()
        Me.PuiAdda1 = New System.Windows.Forms.TextBox()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.masquemultiplication = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.masquedivision = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.cacher5 = New System.Windows.Forms.TextBox()
        CType(Me.ImageRater,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ImageTrouver,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Acollade,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TriangleQuelconque,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TriangleIsocele,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TriangleEquilateral,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Image1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Image2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Systeme.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.TabPage3.SuspendLayout
        CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Figure,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ImageFormule,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ImageFormule2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Fraction.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.RacineCarre.SuspendLayout
        Me.TabPage5.SuspendLayout
        CType(Me.SymboleRac4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SymboleRac6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SymboleRac3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SymboleRac5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SymboleRac7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SymboleRac2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SymboleRac1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Operation.SuspendLayout
        CType(Me.racine6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.racine5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.racine7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.racine4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.racine3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.racine2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.racine1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage7.SuspendLayout
        CType(Me.RacineDiv7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineDiv6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineDiv4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineDiv5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineDiv2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineDiv3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineDiv1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage8.SuspendLayout
        CType(Me.RacineConj4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineConj3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineConj2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RacineConj1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage9.SuspendLayout
        CType(Me.PictureBox20,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox32,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox31,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox10,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox28,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox27,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox25,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox18,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox17,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox23,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox14,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox21,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox16,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox15,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox19,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox13,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox8,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage6.SuspendLayout
        CType(Me.PictureBox29,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox30,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox33,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox34,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox35,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox36,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox24,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox26,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox22,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Puissances.SuspendLayout
        Me.TabPage12.SuspendLayout
        Me.TabPage13.SuspendLayout
        Me.TabPage14.SuspendLayout
        Me.TabPage15.SuspendLayout
        CType(Me.PictureBox39,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox44,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox42,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Lon1
        '
        Me.Lon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon1.Enabled = false
        Me.Lon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lon1.ForeColor = System.Drawing.Color.Teal
        Me.Lon1.Location = New System.Drawing.Point(118, 649)
        Me.Lon1.Name = "Lon1"
        Me.Lon1.ReadOnly = true
        Me.Lon1.Size = New System.Drawing.Size(69, 23)
        Me.Lon1.TabIndex = 0
        Me.Lon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lon2
        '
        Me.Lon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon2.Enabled = false
        Me.Lon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lon2.ForeColor = System.Drawing.Color.Teal
        Me.Lon2.Location = New System.Drawing.Point(227, 664)
        Me.Lon2.Name = "Lon2"
        Me.Lon2.ReadOnly = true
        Me.Lon2.Size = New System.Drawing.Size(71, 23)
        Me.Lon2.TabIndex = 1
        Me.Lon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk
        '
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Enabled = false
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.ReponseOk.Location = New System.Drawing.Point(615, 555)
        Me.ReponseOk.Multiline = true
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = true
        Me.ReponseOk.Size = New System.Drawing.Size(191, 28)
        Me.ReponseOk.TabIndex = 4
        Me.ReponseOk.Text = "reponseOk1"
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReponseOk.Visible = false
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Enabled = false
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(651, 137)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = false
        '
        'BtnValider
        '
        Me.BtnValider.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.BtnValider.Enabled = false
        Me.BtnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BtnValider.ForeColor = System.Drawing.Color.White
        Me.BtnValider.Location = New System.Drawing.Point(561, 136)
        Me.BtnValider.Name = "BtnValider"
        Me.BtnValider.Size = New System.Drawing.Size(86, 33)
        Me.BtnValider.TabIndex = 6
        Me.BtnValider.Text = "Valider"
        Me.BtnValider.UseVisualStyleBackColor = false
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Enabled = false
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Reponse.Location = New System.Drawing.Point(105, 202)
        Me.Reponse.Multiline = true
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(773, 28)
        Me.Reponse.TabIndex = 7
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SolutionQuestion
        '
        Me.SolutionQuestion.AutoSize = true
        Me.SolutionQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SolutionQuestion.ForeColor = System.Drawing.Color.Teal
        Me.SolutionQuestion.Location = New System.Drawing.Point(6, 217)
        Me.SolutionQuestion.Name = "SolutionQuestion"
        Me.SolutionQuestion.Size = New System.Drawing.Size(97, 24)
        Me.SolutionQuestion.TabIndex = 8
        Me.SolutionQuestion.Text = "Réponse :"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = true
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(410, 627)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(191, 24)
        Me.TexteRater.TabIndex = 8
        Me.TexteRater.Text = "Maasa, tu as fait fort !!!"
        Me.TexteRater.Visible = false
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = true
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(406, 627)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 8
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        Me.TexteTrouver.Visible = false
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = false
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(786, 555)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = true
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.Text = "temps"
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Chrono.Visible = false
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = true
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(391, 627)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        Me.TempsFini.Visible = false
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(113, 649)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Dimensions"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(34, 619)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "L'unité de longueur est le cm"
        Me.Label2.Visible = false
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Magenta
        Me.Label6.Location = New System.Drawing.Point(595, 629)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 22)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Bonne réponse :"
        Me.Label6.Visible = false
        '
        'Reponse2Ok
        '
        Me.Reponse2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2Ok.Enabled = false
        Me.Reponse2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Reponse2Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Reponse2Ok.Location = New System.Drawing.Point(254, 660)
        Me.Reponse2Ok.Name = "Reponse2Ok"
        Me.Reponse2Ok.ReadOnly = true
        Me.Reponse2Ok.Size = New System.Drawing.Size(95, 23)
        Me.Reponse2Ok.TabIndex = 4
        Me.Reponse2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse2
        '
        Me.Reponse2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2.Enabled = false
        Me.Reponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Reponse2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Reponse2.Location = New System.Drawing.Point(105, 231)
        Me.Reponse2.Multiline = true
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(773, 28)
        Me.Reponse2.TabIndex = 7
        Me.Reponse2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Teal
        Me.Label7.Location = New System.Drawing.Point(131, 633)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 24)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Quelle est la surface :"
        Me.Label7.Visible = false
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Magenta
        Me.Label8.Location = New System.Drawing.Point(125, 664)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(222, 22)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "A = (Base x Hauteur)/2 : "
        '
        'DistMN
        '
        Me.DistMN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistMN.Enabled = false
        Me.DistMN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DistMN.ForeColor = System.Drawing.Color.Teal
        Me.DistMN.Location = New System.Drawing.Point(88, 636)
        Me.DistMN.Name = "DistMN"
        Me.DistMN.ReadOnly = true
        Me.DistMN.Size = New System.Drawing.Size(121, 23)
        Me.DistMN.TabIndex = 0
        Me.DistMN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DistAC
        '
        Me.DistAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistAC.Enabled = false
        Me.DistAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DistAC.ForeColor = System.Drawing.Color.Teal
        Me.DistAC.Location = New System.Drawing.Point(180, 647)
        Me.DistAC.Name = "DistAC"
        Me.DistAC.ReadOnly = true
        Me.DistAC.Size = New System.Drawing.Size(125, 23)
        Me.DistAC.TabIndex = 0
        Me.DistAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Enoncer
        '
        Me.Enoncer.AutoSize = true
        Me.Enoncer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Enoncer.ForeColor = System.Drawing.Color.Fuchsia
        Me.Enoncer.Location = New System.Drawing.Point(16, 45)
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(71, 20)
        Me.Enoncer.TabIndex = 8
        Me.Enoncer.Text = "Enoncé"
        '
        'masquer1
        '
        Me.masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer1.Enabled = false
        Me.masquer1.Location = New System.Drawing.Point(355, 631)
        Me.masquer1.Multiline = true
        Me.masquer1.Name = "masquer1"
        Me.masquer1.Size = New System.Drawing.Size(38, 10)
        Me.masquer1.TabIndex = 13
        Me.masquer1.Visible = false
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Enabled = false
        Me.Masquer2.Location = New System.Drawing.Point(451, 621)
        Me.Masquer2.Multiline = true
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(52, 26)
        Me.Masquer2.TabIndex = 13
        Me.Masquer2.Visible = false
        '
        'RaterSurface
        '
        Me.RaterSurface.AutoSize = true
        Me.RaterSurface.BackColor = System.Drawing.Color.Magenta
        Me.RaterSurface.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RaterSurface.ForeColor = System.Drawing.Color.White
        Me.RaterSurface.Location = New System.Drawing.Point(391, 627)
        Me.RaterSurface.Name = "RaterSurface"
        Me.RaterSurface.Size = New System.Drawing.Size(178, 24)
        Me.RaterSurface.TabIndex = 8
        Me.RaterSurface.Text = "Tu as raté la surface"
        Me.RaterSurface.Visible = false
        '
        'RaterPerimetre
        '
        Me.RaterPerimetre.AutoSize = true
        Me.RaterPerimetre.BackColor = System.Drawing.Color.Magenta
        Me.RaterPerimetre.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RaterPerimetre.ForeColor = System.Drawing.Color.White
        Me.RaterPerimetre.Location = New System.Drawing.Point(391, 627)
        Me.RaterPerimetre.Name = "RaterPerimetre"
        Me.RaterPerimetre.Size = New System.Drawing.Size(198, 24)
        Me.RaterPerimetre.TabIndex = 14
        Me.RaterPerimetre.Text = "Tu as raté le périmètre"
        Me.RaterPerimetre.Visible = false
        '
        'Choix
        '
        Me.Choix.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Choix.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Choix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Choix.FormattingEnabled = true
        Me.Choix.Location = New System.Drawing.Point(105, 8)
        Me.Choix.Name = "Choix"
        Me.Choix.Size = New System.Drawing.Size(398, 28)
        Me.Choix.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(7, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 24)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Module :"
        '
        'S1
        '
        Me.S1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S1.Enabled = false
        Me.S1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.S1.ForeColor = System.Drawing.Color.Teal
        Me.S1.Location = New System.Drawing.Point(164, 262)
        Me.S1.Multiline = true
        Me.S1.Name = "S1"
        Me.S1.ReadOnly = true
        Me.S1.Size = New System.Drawing.Size(562, 30)
        Me.S1.TabIndex = 0
        Me.S1.Visible = false
        '
        'Hauteur
        '
        Me.Hauteur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Hauteur.Enabled = false
        Me.Hauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Hauteur.ForeColor = System.Drawing.Color.Teal
        Me.Hauteur.Location = New System.Drawing.Point(117, 646)
        Me.Hauteur.Name = "Hauteur"
        Me.Hauteur.ReadOnly = true
        Me.Hauteur.Size = New System.Drawing.Size(64, 23)
        Me.Hauteur.TabIndex = 0
        Me.Hauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Hauteur.Visible = false
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"),System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(483, 559)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = false
        Me.ImageRater.Visible = false
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"),System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(483, 559)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = false
        Me.ImageTrouver.Visible = false
        '
        'Lon3
        '
        Me.Lon3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon3.Enabled = false
        Me.Lon3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lon3.ForeColor = System.Drawing.Color.Teal
        Me.Lon3.Location = New System.Drawing.Point(103, 649)
        Me.Lon3.Name = "Lon3"
        Me.Lon3.ReadOnly = true
        Me.Lon3.Size = New System.Drawing.Size(71, 23)
        Me.Lon3.TabIndex = 1
        Me.Lon3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Haut
        '
        Me.Haut.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Haut.Enabled = false
        Me.Haut.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Haut.ForeColor = System.Drawing.Color.Teal
        Me.Haut.Location = New System.Drawing.Point(163, 649)
        Me.Haut.Name = "Haut"
        Me.Haut.ReadOnly = true
        Me.Haut.Size = New System.Drawing.Size(71, 23)
        Me.Haut.TabIndex = 1
        Me.Haut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer3
        '
        Me.Masquer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Masquer3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer3.Enabled = false
        Me.Masquer3.Location = New System.Drawing.Point(414, 618)
        Me.Masquer3.Multiline = true
        Me.Masquer3.Name = "Masquer3"
        Me.Masquer3.Size = New System.Drawing.Size(55, 37)
        Me.Masquer3.TabIndex = 17
        Me.Masquer3.Visible = false
        '
        'Acollade
        '
        Me.Acollade.Image = CType(resources.GetObject("Acollade.Image"),System.Drawing.Image)
        Me.Acollade.Location = New System.Drawing.Point(141, 259)
        Me.Acollade.Name = "Acollade"
        Me.Acollade.Size = New System.Drawing.Size(20, 74)
        Me.Acollade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acollade.TabIndex = 10
        Me.Acollade.TabStop = false
        Me.Acollade.Visible = false
        '
        'Tampon1
        '
        Me.Tampon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1.Enabled = false
        Me.Tampon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Tampon1.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1.Location = New System.Drawing.Point(636, 178)
        Me.Tampon1.Name = "Tampon1"
        Me.Tampon1.ReadOnly = true
        Me.Tampon1.Size = New System.Drawing.Size(110, 23)
        Me.Tampon1.TabIndex = 1
        Me.Tampon1.Text = "tampon1"
        Me.Tampon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon1.Visible = false
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = false
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(748, 616)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = true
        Me.Tampon2Ok.Size = New System.Drawing.Size(46, 23)
        Me.Tampon2Ok.TabIndex = 1
        Me.Tampon2Ok.Text = "Tampon2Ok"
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon2Ok.Visible = false
        '
        'TriangleQuelconque
        '
        Me.TriangleQuelconque.Image = CType(resources.GetObject("TriangleQuelconque.Image"),System.Drawing.Image)
        Me.TriangleQuelconque.Location = New System.Drawing.Point(231, 645)
        Me.TriangleQuelconque.Name = "TriangleQuelconque"
        Me.TriangleQuelconque.Size = New System.Drawing.Size(74, 10)
        Me.TriangleQuelconque.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleQuelconque.TabIndex = 10
        Me.TriangleQuelconque.TabStop = false
        Me.TriangleQuelconque.Visible = false
        '
        'TriangleIsocele
        '
        Me.TriangleIsocele.Image = CType(resources.GetObject("TriangleIsocele.Image"),System.Drawing.Image)
        Me.TriangleIsocele.Location = New System.Drawing.Point(228, 645)
        Me.TriangleIsocele.Name = "TriangleIsocele"
        Me.TriangleIsocele.Size = New System.Drawing.Size(74, 10)
        Me.TriangleIsocele.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleIsocele.TabIndex = 10
        Me.TriangleIsocele.TabStop = false
        Me.TriangleIsocele.Visible = false
        '
        'TriangleEquilateral
        '
        Me.TriangleEquilateral.Image = CType(resources.GetObject("TriangleEquilateral.Image"),System.Drawing.Image)
        Me.TriangleEquilateral.Location = New System.Drawing.Point(215, 649)
        Me.TriangleEquilateral.Name = "TriangleEquilateral"
        Me.TriangleEquilateral.Size = New System.Drawing.Size(74, 10)
        Me.TriangleEquilateral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleEquilateral.TabIndex = 10
        Me.TriangleEquilateral.TabStop = false
        Me.TriangleEquilateral.Visible = false
        '
        'Image1
        '
        Me.Image1.Location = New System.Drawing.Point(172, 633)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(255, 23)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Image1.TabIndex = 10
        Me.Image1.TabStop = false
        Me.Image1.Visible = false
        '
        'Image2
        '
        Me.Image2.Location = New System.Drawing.Point(224, 637)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(71, 34)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Image2.TabIndex = 10
        Me.Image2.TabStop = false
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(280, 664)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(63, 10)
        Me.ListView1.TabIndex = 18
        Me.ListView1.UseCompatibleStateImageBehavior = false
        Me.ListView1.Visible = false
        '
        'Ordre
        '
        Me.Ordre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ordre.Enabled = false
        Me.Ordre.Font = New System.Drawing.Font("Microsoft Sans Serif", 15!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Ordre.ForeColor = System.Drawing.Color.Teal
        Me.Ordre.Location = New System.Drawing.Point(794, 216)
        Me.Ordre.Name = "Ordre"
        Me.Ordre.ReadOnly = true
        Me.Ordre.Size = New System.Drawing.Size(64, 23)
        Me.Ordre.TabIndex = 0
        Me.Ordre.Text = "ordre"
        Me.Ordre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ordre.Visible = false
        '
        'Demonstration
        '
        Me.Demonstration.AutoSize = true
        Me.Demonstration.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Demonstration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Demonstration.Location = New System.Drawing.Point(232, 637)
        Me.Demonstration.Name = "Demonstration"
        Me.Demonstration.Size = New System.Drawing.Size(144, 24)
        Me.Demonstration.TabIndex = 8
        Me.Demonstration.Text = "Démonstration"
        Me.Demonstration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Demonstration.Visible = false
        '
        'DistBN
        '
        Me.DistBN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistBN.Enabled = false
        Me.LayoutSystemsAndFormulas
        Me.LayoutFractionsAndRoots
        Me.LayoutRootOperations
        Me.LayoutRationalizingAndFactoring
        Me.LayoutPowersAndForm
    End Sub
End Class

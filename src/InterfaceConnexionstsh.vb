Imports System.IO


''' <summary>
''' Main start-up form that derives an expected password from the user name, the machine name and
''' the timestamps of the C:\SYVEBEX folder, compares it with the saved or typed code, and only then
''' enables the buttons that open the other forms.
''' </summary>
Public Class InterfaceConnexionstsh

    Private userName As String
    Private machineName As String
    ''' <summary>
    ''' The folder whose creation and last-write times feed the password; reading those times
    ''' happens in Identification_Load, so the folder must exist then for the derived value to be
    ''' stable between runs.
    ''' </summary>
    Private info As New DirectoryInfo("C:\SYVEBEX")
    ''' <summary>
    ''' Relative path, so FullName is resolved against the process's current directory when the form
    ''' is built; the unlock checks expect "C:\SYVEBEX\ZALLAZA", which holds only when the program
    ''' runs with C:\SYVEBEX as its working directory.
    ''' </summary>
    Private info2 As New FileInfo("ZALLAZA")
    Private chemin As String
    Private infoCreationTime As Integer
    Private tailleUserName As Integer
    Private tailleMachineName As Integer
    ''' <summary>
    ''' Code1 to Code3 are the three numbers shown to the user in Decodeur and combined into Mdp;
    ''' they are set once in Identification_Load and not changed afterwards.
    ''' </summary>
    Private Code1 As Integer
    Private Code2 As Integer
    Private Code3 As Integer
    Private indice As Integer
    ''' <summary>
    ''' seconde, minute and heure form the connected-since counter advanced by Timer1_Tick; they are
    ''' Integers even though the code assigns them the string "0".
    ''' </summary>
    Private seconde As Integer
    Private minute As Integer
    Private heure As Integer
    Private timedossier As Integer
    Private compteur As Integer
    Private File As Object
    Private DateFile As Date
    ''' <summary>
    ''' The expected password, computed once at load; every later check compares Val(code.Text) or
    ''' code.Text against it.
    ''' </summary>
    Private Mdp As Integer
    Private i As Integer
    Private y As Integer
    Private item1 As ListViewItem
    Private item2 As ListViewItem
    Private item3 As ListViewItem
    Private tamponDateConnexion As String

    ''' <summary>
    ''' Gives a button a flat white look and clips it to a rounded outline by setting Region, so
    ''' drawing and clicks outside the path are cut off. The path goes clockwise from the top-left
    ''' arc, with lines joining arcs of different sizes at each corner, so it depends on the
    ''' button's current Width and Height and must be called after the button is sized.
    ''' </summary>
    Private Sub BoutonArrondi(ByVal btn As Button)
        btn.FlatStyle = FlatStyle.Flat
        btn.FlatAppearance.BorderSize = 0
        btn.BackColor = Color.White
        btn.ForeColor = Color.Blue
        btn.Cursor = Cursors.Hand
        btn.Font = New Font("Century Gothic", 16, FontStyle.Bold)

        'Creation de la forme arrondi
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath
        With gp
            .StartFigure()
            .AddArc(New Rectangle(0, 0, 20, 20), 180, 90)
            .AddLine(10, 0, btn.Width - 20, 0)
            .AddArc(New Rectangle(btn.Width - 20, 0, 20, 40), -90, 90)
            .AddLine(btn.Width, 20, btn.Width, btn.Height - 10)
            .AddArc(New Rectangle(btn.Width - 25, btn.Height - 25, 25, 25), 0, 90)
            .AddLine(btn.Width - 10, btn.Height, 20, btn.Height)
            .AddArc(New Rectangle(0, btn.Height - 20, 20, 20), 90, 90)
            .CloseFigure()
        End With

        'Appliquer la forme au bouton

        btn.Region = New Region(gp)
    End Sub


    ''' <summary>
    ''' Runs once when the form opens: it resets the UI, restores the last accepted code from
    ''' settings, derives Mdp and then enables or disables the buttons according to whether the
    ''' restored code matches.
    ''' </summary>
    Private Sub Identification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DateDuJour.Text = Date.Now
        Annee.Text = Date.Now.Year
        Accepter.Visible = False
        BtnInterfaceFormation.Enabled = False
        BMatieres.Enabled = False
        Btnculture.Enabled = False
        BMatieres.Visible = True
        TextBox1.Visible = False
        TextBox3.Visible = False
        BtnMF.Enabled = False
        BtnPF.Enabled = False
        BtnC1.Enabled = False
        BtnControleDevoir.Enabled = False
        BtnMoteurRecherche.Enabled = False
        BtnRechercheBilinguisme.Enabled = False
        BtnGestionEmploiTemps.Enabled = False
        BtnGestion.Enabled = False

        BoutonArrondi(ValiderMdp)
        Timer1.Start()
        ' Assigning code.Text here raises code_TextChanged before Mdp is computed below, so that
        ' handler sees Mdp still at its default value at this point.
        code.Text = My.Settings.ter3

        seconde = "0"
        minute = "0"
        heure = "0"

        userName = Environment.UserName
        machineName = Environment.MachineName.ToUpper
        ' Sum of day, month, hour, minute, second and millisecond of the folder's creation time,
        ' at most 31+12+23+59+59+999 = 1183; timedossier below is the same sum over the last-write
        ' time.
        infoCreationTime = info.CreationTime.Day + info.CreationTime.Month + info.CreationTime.Hour + info.CreationTime.Minute + info.CreationTime.Second + info.CreationTime.Millisecond
        tailleUserName = userName.Length
        tailleMachineName = machineName.Length
        timedossier = info.LastWriteTime.Day + info.LastWriteTime.Month + info.LastWriteTime.Hour + info.LastWriteTime.Minute + info.LastWriteTime.Second + info.LastWriteTime.Millisecond
        TextBox3.Text = info2.FullName
        ' Worked example with infoCreationTime 100, timedossier 200, a 5-letter user name and an
        ' 8-letter machine name: Code1 = 300+4940+18800 = 24040, Code2 = 900+120+14000 = 15020,
        ' Code3 = 700+5+680+17000 = 18385.
        Code1 = (infoCreationTime * 3 + tailleUserName * 988 + timedossier * 94)
        Code2 = (infoCreationTime * 9 + tailleMachineName * 15 + timedossier * 70)
        Code3 = (infoCreationTime * 7 + tailleUserName + tailleMachineName * 85 + timedossier * 85)
        ' Continuing the example: 24040*4 + 15020*9 + 18385*7 = 96160+135180+128695 = 360035,
        ' divided by 43 gives 8372.9, which truncates to 8372. TextBox1, hidden above, receives
        ' the same value.
        Mdp = Math.Truncate(((Code1 * 4 + Code2 * 9 + Code3 * 7) / 43))
        ' The three codes joined by " . " are what the user is asked to send in order to receive a
        ' password.
        Decodeur.Text = Code1.ToString + " . " + Code2.ToString + " . " + Code3.ToString
        TextBox1.Text = Math.Truncate((Code1 * 4 + Code2 * 9 + Code3 * 7) / 43)

        ' Unlock needs all of the following: the restored code equals Mdp, the working-directory
        ' check on ZALLAZA holds, and the current year is 2023 or 2024. On success the input and
        ' validate button are locked and turned green; otherwise they stay editable and turn
        ' orange-red.
        If code.Text = Me.Mdp And TextBox3.Text = "C:\SYVEBEX\ZALLAZA" And (Annee.Text.ToString) >= 2023 And (Annee.Text.ToString) <= 2024 Then
            BtnIdentification.Enabled = True
            ValiderMdp.BackColor = Color.LimeGreen
            code.Enabled = False
            ValiderMdp.Enabled = False
        Else
            ValiderMdp.BackColor = Color.OrangeRed
            code.Enabled = True
            ValiderMdp.Enabled = True
            BtnIdentification.Enabled = False
        End If

        ' Same condition as above but using Val, so a blank or non-numeric saved code counts as 0;
        ' it decides whether the feature buttons are enabled.
        If Val(code.Text) = Me.Mdp And TextBox3.Text = "C:\SYVEBEX\ZALLAZA" And (Annee.Text.ToString) >= 2023 And (Annee.Text.ToString) <= 2024 Then
            BtnCalculatriceSYVEBEX.Enabled = True
            BtnTapTouchSYVEBEX.Enabled = True
            BtnCaptureEcranSYVEBEX.Enabled = True
            Btnculture.Enabled = True
            BtnMoteurRecherche.Enabled = True
            BtnInterfaceFormation.Enabled = True
            BtnJeuxEducatif.Enabled = True
            BtnQuestionnaire.Enabled = True
            BtnJeuxEducatif.Enabled = True
            BtnControleDevoir.Enabled = True
            BtnRechercheBilinguisme.Enabled = True
            BtnGestionEmploiTemps.Enabled = True
            BtnGestion.Enabled = True
        Else
            BtnCalculatriceSYVEBEX.Enabled = False
            BtnTapTouchSYVEBEX.Enabled = False
            BtnCaptureEcranSYVEBEX.Enabled = False
            Btnculture.Enabled = False
            BtnMoteurRecherche.Enabled = False
            BtnInterfaceFormation.Enabled = False
            BtnJeuxEducatif.Enabled = False
            BtnQuestionnaire.Enabled = False
            BtnJeuxEducatif.Enabled = False
            BtnControleDevoir.Enabled = False
            BtnRechercheBilinguisme.Enabled = False
            BtnGestionEmploiTemps.Enabled = False
            BtnGestion.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Loads one ListView2 row per line of a text file, splitting each line on "|" into the row's
    ''' columns. Whatever separator is passed, "|" is used because the parameter is overwritten. Any
    ''' exception is caught and ignored, leaving the result False; otherwise it returns True.
    ''' </summary>
    Private Function Fill_TreeView2(Optional sPath As String = "C:\SYVEBEXGes\ENTREPRISE\Users.txt", Optional sSeperator As String = "|") As Boolean
        Dim record_list As New ArrayList
        Dim aFiedVal As String()
        Dim objItem As ListViewItem
        Fill_TreeView2 = False
        Dim File As System.IO.StreamReader
        Dim Ligneslues As String
        Try
            Ligneslues = ""
            sSeperator = "|"
            File = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With ListView2

                    .View = View.Details
                    .GridLines = True
                    .FullRowSelect = True
                    ' Reads until ReadLine returns Nothing at end of file, adding nothing for that
                    ' final call.
                    Do
                        Ligneslues = File.ReadLine
                        If Not Ligneslues Is Nothing Then
                            aFiedVal = Ligneslues.Split(sSeperator)
                            objItem = New ListViewItem(aFiedVal)
                            .Items.Add(objItem)
                        End If

                    Loop While Not Ligneslues Is Nothing
                    File.Close()
                End With
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Checks the typed code against Mdp when the user clicks validate. A match shows the green
    ''' indicator, enables identification and saves the code so the next start unlocks by itself; a
    ''' mismatch shows red, beeps three times and saves 0, which erases any previously saved code.
    ''' </summary>
    Private Sub ValiderMdp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValiderMdp.Click


        If Val(code.Text) = Me.Mdp Then
            Accepter.Visible = True
            Accepter.BackColor = Color.Lime
            BtnIdentification.Enabled = True
            My.Settings.ter3 = Val(code.Text)
            My.Settings.Save()
        ElseIf Val(code.Text) <> Me.Mdp Then
            Accepter.Visible = True
            Accepter.BackColor = Color.Red
            For i As Integer = 1 To 3
                Beep()
            Next
            BtnIdentification.Enabled = False

            My.Settings.ter3 = 0
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Counts TempsDeConnection down by one per tick through implicit string-to-number conversion
    ''' and closes the form when it reaches 0; the label must hold a number or the subtraction
    ''' fails.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        TempsDeConnection.Text -= 1

        If TempsDeConnection.Text = 0 Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the displayed date and advances the seconds, minutes and hours counters by one
    ''' tick each. The hours counter is never wrapped, and the counting assumes one tick per second.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DateDuJour.Text = Date.Now

        seconde = seconde + 1
        If seconde = 60 Then
            minute = minute + 1
            seconde = "0"
        End If
        If minute = 60 Then
            heure = heure + 1
            minute = "0"
        End If
    End Sub

    ''' <summary>
    ''' Saves whatever is in the code box without comparing it with Mdp; the check happens only on
    ''' the next load.
    ''' </summary>
    Private Sub Oui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Oui.Click
        My.Settings.ter3 = Val(code.Text)
        My.Settings.Save()
    End Sub

    Private Sub AproposZallaza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AproposDeClearning.Visible = True
    End Sub

    Private Sub NosPartenaires_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        NosPartenaire.Visible = True
    End Sub

    Private Sub Service_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnInterfaceFormation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInterfaceFormation.Click
        InterfaceFormation.Visible = True
    End Sub

    Private Sub Bculture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnculture.Click
        InterfaceCulture.Visible = True
    End Sub

    ''' <summary>
    ''' Switches the main labels to English and also rewrites the texts of the about and partners
    ''' forms. BtnFrancais_Click restores only the main labels, so those two forms keep their
    ''' English text after switching back.
    ''' </summary>
    Private Sub BtnEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglish.Click
        BtnInterfaceFormation.Text = "Driving school"

        Btnculture.Text = "Culture"
        EnvoyerCode.Text = "Send this code to receive your password"
        EntrerMdp.Text = "Write your password"
        ValiderMdp.Text = "Valid"
        BMatieres.Text = "Subjects"
        Oui.Text = "Yes"
        Non.Text = "No"
        Conserver.Text = "Password recording"
        TempsConnection.Text = "Connected since:"

        'INTERFACE A PROPOS
        AproposDeClearning.TextBox1.Text = "EduPlus is one of the products of Company SYVEBEX"
        AproposDeClearning.TextBox2.Text = "It was initiated in 2007 by the Young African Camerounais Paul Martin. EduPlus Exists to mitigate the following problems:"
        AproposDeClearning.TextBox4.Text = "The pupils are increasingly lazy, the results and the school performances only go decreasing, the parents are with the search for the solutions for better following the children to the house. The teachers and the heads of establishments are with the search of the innovations for the good formation of learning."
        AproposDeClearning.TextBox5.Text = "For the wellbeing of all the educational community, a strong team of teachers, data processing specialists and Organizers Teaching work permanently."
        AproposDeClearning.TextBox6.Text = "Promoter"
        AproposDeClearning.TextBox3.Text = "Principal"
        AproposDeClearning.TextBox7.Text = "Stimulating Teaching"
        AproposDeClearning.TextBox12.Text = "General secretary"

        'INTERFACE NOS PARTENAIRES
        NosPartenaire.TextBox1.Text = "EduPlus has several partners of which here some"
        NosPartenaire.TextBox2.Text = "It is recorded with the SOCILADRA since 2017"
        NosPartenaire.TextBox3.Text = "Declaration N 011/01/SOCILADRA/DG/DT/2017"
        NosPartenaire.TextBox4.Text = "Regional and departmental delegations - inspections - school establishments - the centers multimedia - public and private institutions."
    End Sub

    Private Sub BtnFrancais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFrancais.Click
        BtnInterfaceFormation.Text = "Auto-école"
        Btnculture.Text = "Culture"
        EnvoyerCode.Text = "Envoyez ce code pour recevoir votre mot de passe"
        EntrerMdp.Text = "Entre ton mot de passe"
        ValiderMdp.Text = "Valider"
        BMatieres.Text = "Matières"
        Oui.Text = "Oui"
        Non.Text = "Non"
        Conserver.Text = "Enregistrer mot de passe ?"
        TempsConnection.Text = "Connecté depuis:"

    End Sub

    Private Sub MF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMF.Click
        InterfaceMaternelle.Visible = True
    End Sub

    Private Sub PF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPF.Click
        InterfacePrimaire.Visible = True
    End Sub

    Private Sub C1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnC1.Click
        InterfaceSecondaire.Visible = True
    End Sub

    Private Sub BtnControleDevoir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnControleDevoir.Click
        InterfaceControleDevoir.Visible = True
    End Sub

    Private Sub BtnIdentification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIdentification.Click
        Identification.Visible = True
    End Sub

    Private Sub BtnAdministration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdministration.Click
        InterfaceAdministration.Visible = True
    End Sub


    ''' <summary>
    ''' Fires on every edit of code and of TamponTemps. As soon as the typed value equals Mdp, the
    ''' ZALLAZA path check holds and the year is 2022 or 2023, it saves the code, locks the input
    ''' and enables every feature button at once, with no click on validate needed. It never
    ''' disables anything when the value does not match.
    ''' </summary>
    Private Sub code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles code.TextChanged, TamponTemps.TextChanged
        If Val(code.Text) = Me.Mdp And TextBox3.Text = "C:\SYVEBEX\ZALLAZA" And (Annee.Text.ToString) >= 2022 And (Annee.Text.ToString) <= 2023 Then
            My.Settings.ter3 = Val(code.Text)
            My.Settings.Save()
            BtnIdentification.Enabled = True
            ValiderMdp.BackColor = Color.LimeGreen
            code.Enabled = False
            ValiderMdp.Enabled = False


            BtnCalculatriceSYVEBEX.Enabled = True
            BtnTapTouchSYVEBEX.Enabled = True
            BtnCaptureEcranSYVEBEX.Enabled = True
            Btnculture.Enabled = True
            BtnMoteurRecherche.Enabled = True
            BtnInterfaceFormation.Enabled = True
            BtnJeuxEducatif.Enabled = True
            BtnQuestionnaire.Enabled = True
            BtnJeuxEducatif.Enabled = True
            BtnControleDevoir.Enabled = True
            BtnRechercheBilinguisme.Enabled = True
            BtnGestionEmploiTemps.Enabled = True
            BtnGestion.Enabled = True
        End If
    End Sub

    Private Sub BtnMoteurRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoteurRecherche.Click
        MoteurRecherche.Visible = True
    End Sub

    ''' <summary>
    ''' Lets through only the digits 0 to 9 and backspace (character code 8) in code and
    ''' TamponTemps; every other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub code_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles code.KeyPress, TamponTemps.KeyPress
        Dim chiffresAutorises As Char() = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}

        If Not chiffresAutorises.Contains(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            'le caractère saisi est refusé
            e.Handled = True
        End If
    End Sub

    Private Sub BtnNursery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNursery.Click
        MAMaternelle.Visible = True
    End Sub

    Private Sub BtnPrimary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrimary.Click
        InterfacePrimary.Visible = True
    End Sub

    Private Sub BtnF1F5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnF1F5.Click
        InterfaceSecondary.Visible = True
    End Sub

    Private Sub BtnQuestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionnaire.Click
        InterfaceQuestionnaire.Visible = True
    End Sub

    Private Sub BtnCalculatriceSYVEBEX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculatriceSYVEBEX.Click
        CalculatriceSYVEBEX.Visible = True
    End Sub

    Private Sub BtnTapTouchSYVEBEX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTapTouchSYVEBEX.Click
        TapTouchSYVEBEX.Visible = True
    End Sub

    Private Sub BtnCaptureEcranSYVEBEX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCaptureEcranSYVEBEX.Click
        CaptureEcranSYVEBEX.Visible = True
    End Sub

    Private Sub BtnJeuxEducatif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJeuxEducatif.Click
        InterfaceJeuxEducatifs.Visible = True
    End Sub

    Private Sub BtnRechercheBilinguisme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRechercheBilinguisme.Click
        RechercheBilinguisme.Visible = True
    End Sub

    Private Sub BtnGestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGestion.Click
        InterfaceGestion.Visible = True
    End Sub

    Private Sub BtnGestionEmploiTemps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGestionEmploiTemps.Click
        GestionEmploiTemps.Visible = True
    End Sub

    ''' <summary>
    ''' Handles the closing event without doing anything, so closing is neither delayed nor
    ''' cancelled here.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

End Class

Imports System.IO

Public Class FCEconomics
    Dim chemin As String

    ''' <summary>
    ''' chemin is still Nothing here, so the path begins with "\SYVEBEX"; it is used only when
    ''' sPath is empty.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\Economics1.txt"

    Dim i, y, k As Integer ' Déclaration d'un indentificateur qui sera utiliser comme un compteur.
    Dim item1 As ListViewItem

    Private Sub FCEconomics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialisation de certains objets
        SolutionOk.Text = ""
        Solution.Text = ""
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ListView1.Visible = False
        SolutionOk.Visible = True

        'fixer le titre de la page
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Economics1.txt")

        'Population des ComboBox
        ChoixLecon.Items.Add("Economics")
        ' Setting the index raises SelectedIndexChanged, which draws the first question, so
        ' ListView1 must already be filled above.
        ChoixLecon.SelectedIndex = 0


    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = _
                                 "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", _
                                 Optional ByVal sSeperator As String = "|") As Boolean
        Dim ar() As String
        Dim sAr As New ArrayList
        Dim bOk As Boolean = False

        Dim lvwItem As ListViewItem 'Control qui va me permetre de lire mon fichier txt

        Dim myStream As StreamReader 'Gère la lecture ou l'écriture des données dans un fichier
        Try
            Dim buffer As String = ""


            If Len(sPath) = 0 Then sPath = textfile1 'SI auncun chemin n'a été defini 
            '                                         alors on lui affecte le chemin du fichier txt qui a été define
            sSeperator = "|"
            'lecture du fichier texte
            myStream = New StreamReader(sPath)

            If File.Exists(sPath) Then 'S'il existe un fichier dont le chemin est sPath
                ListView1.View = View.Details ' ils vont les stocker dans une liste sous forme de detail avec 
                ListView1.GridLines = True    'GridLiner = Apparance des colonnes
                ListView1.FullRowSelect = True
                Do
                    buffer = myStream.ReadLine() 'On lit chaque ligne que l'on stock dans le tableau buffer
                    If Not buffer Is Nothing Then 'S'il y'a au moins une ligne qu'on a lue 
                        ar = buffer.Split(CChar(sSeperator))
                        lvwItem = New ListViewItem(ar)
                        ListView1.Items.Add(lvwItem)
                    End If
                Loop While Not buffer Is Nothing

                'fermeture du fichier
                myStream.Close()
            End If

            bOk = True
        Catch ex As Exception
        End Try
        Return bOk
    End Function
    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 Then
            If ListView1.Items.Count = 0 Then Exit Sub
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd() is in [0, 1), so i runs from 0 to Count - 1; with 12 rows and Rnd() = 0.5, i =
            ' 6. An empty list is skipped above, before Items(0) is read.
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            ' Each row needs at least four "|" fields (two question parts, answer, explanation),
            ' or SubItems(3) throws.
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If
    End Sub

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = ""
        SolutionOk.Text = ""
        SolutionOk.Visible = True
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        BtnReponse.Text = "Answer"
        BtnReponse.BackColor = Color.Turquoise
        Explication.Text = ""
        If ChoixLecon.SelectedIndex = 0 Then
            If ListView1.Items.Count = 0 Then Exit Sub
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Solution.Enabled = False

        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text

        ' The comparison is exact and case-sensitive with no trimming; Solution is multiline, so a
        ' typed Enter makes the match fail.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen
        End If
        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()
            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed



        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number implicitly; 180 ticks of 1000 ms give the 180-second
        ' limit.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            ' On timeout the expected answer is shown even though nothing was submitted.
            SolutionOk.Text = item1.SubItems(2).Text
        End If
    End Sub
End Class

Public Class FCLiterature2
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\Literature2.txt"
    Dim i, y, k As Integer
    Private item1 As System.Windows.Forms.ListViewItem

    Private Sub FCLiterature2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SolutionOk.Text = "" 'on efface le contenu précédent
        Solution.Text = ""
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ListView1.Visible = False
        SolutionOk.Visible = True

        Me.Text = My.Application.Info.AssemblyName  'titre de la fenetre
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Literature2.txt", "|")
        ChoixLecon.Items.Add("Literature") 'on rentre le choix proposé
        ' Setting the index raises SelectedIndexChanged, which picks the first question, so the
        ' file must be loaded above before this line.
        If ListView1.Items.Count > 0 Then
            ChoixLecon.SelectedIndex = 0  'on initialise à la premiere position
        End If
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim the_elements() As String
        Dim myArrayList As New ArrayList
        Dim sLine As String
        Fill_TreeView1 = False
        Try
            sLine = "" 'on efface la ligne

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Any separator passed in is replaced by "|".
            sSeperator = "|" 'le caractère séparateur est la barre verticale
            Dim myFileWriting As System.IO.StreamReader
            ' The reader opens before the Exists check, so a missing file throws here and the
            ' function returns False.
            myFileWriting = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then 'on ouvre le fichier
                ListView1.View = View.Details 'façon view
                ListView1.GridLines = True  'on visualise la view
                ListView1.FullRowSelect = True 'on sélectionne toute la ligne
                ' Read in lines until the file ends
                Do
                    'on lit ligne par ligne
                    sLine = myFileWriting.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Add another line from the file
                        the_elements = sLine.Split(sSeperator)
                        Dim item As New System.Windows.Forms.ListViewItem(the_elements)
                        'on remplit les items de chaque colomne avec les chaines séparées
                        ListView1.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                myFileWriting.Close() 'on ferme le fichier texte
            End If
            ' This is reached only when the whole file was read without an exception.
            Fill_TreeView1 = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize() 'on prépare le générateur de nombre aléatoires
            i = ListView1.Items.Count 'Nombre de lignes
            ' Rnd returns a value from 0 up to but not including 1, so the index runs from 0 to
            ' count-1. For example, with 40 rows and Rnd = 0.99 the index is 39. At least one row
            ' must be loaded.
            i = CInt(Int(i * (Rnd() + 0))) 'on fait un nombre au hasard
            item1 = ListView1.Items(i)
            ' Each line of the file needs at least four fields separated by "|". Field 2 holds the
            ' expected answer and field 3 holds the explanation.
            Enonce1.Text = item1.SubItems(0).Text 'on prend l'item au hasard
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
            Timer1.Start()
            Chrono.Text = "180"
            Randomize() 'on prépare le générateur de nombre aléatoires
            i = ListView1.Items.Count 'Nombre de lignes
            i = CInt(Int(i * (Rnd() + 0))) 'on fait un nombre au hasard
            item1 = ListView1.Items(i)
            Enonce1.Text = item1.SubItems(0).Text 'on prend l'item au hasard
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text
        End If
 
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Solution.Enabled = False
        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text  'on donne la solution
        ' The answer is compared exactly as typed, with no trimming.
        If Solution.Text = Tampon.Text Then 'on teste la validité de la réponse
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen
        End If
        If Solution.Text <> Tampon.Text Then  'on teste la validité de la réponse
            Timer1.Stop()
            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The countdown is stored as text, and a number is read back from it. A 1000 ms interval
        ' means 180 ticks last about three minutes.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            ' This is the same field as Tampon.Text, because both come from item1.
            SolutionOk.Text = item1.SubItems(2).Text 'on donne la solution
        End If
    End Sub
End Class

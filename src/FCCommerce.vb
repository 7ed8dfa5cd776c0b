' Runs a timed quiz form. The question file is read line by line into ListView1, one row is drawn
' at random, and its fields fill the question labels plus Tampon and Tampon2, which hold the
' expected answer and its explanation. Load fills the list and then selects the single lesson
' entry, which draws the first question and starts the countdown, and the next button draws again.
' The answer button and the end of the countdown both stop the timer and reveal the stored
' solution, so item1 and the buffers must be set before either runs.
Imports System.IO   'bibliotheques

Public Class FCCommerce
    Dim chemin As String          ' presentation de différents elements
    ''' <summary>
    ''' Path used by Fill_TreeView1 when it gets an empty path; it is built at field initialization
    ''' from chemin.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\F1F5\Commerce1.txt"
    Dim i, y, k As Integer   'entier
    ''' <summary>
    ''' Row of the question on screen; the timer reads its third field when the countdown ends.
    ''' </summary>
    Dim item1 As ListViewItem  ' presentation d'un element de la liste view
    Private Sub FCCommerce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SolutionOk.Text = ""
        Solution.Text = ""
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ListView1.Visible = False
        SolutionOk.Visible = True
        Me.Text = My.Application.Info.AssemblyName ' titre du formulaire = titre de l'assembly de cette application
        ' Reading must finish before the lesson is selected below, because selecting it draws a
        ' row from ListView1.
        Dim bLu As Boolean = Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\Commerce1.txt", "|") ' appel de la procédure com
        ChoixLecon.Items.Add("Commerce") 'premiere lecon dans le combo box
        If bLu Then
            ' Setting the index raises ChoixLecon_SelectedIndexChanged, which picks the first
            ' question and starts the timer.
            ChoixLecon.SelectedIndex = 0
        Else
            MessageBox.Show("The question file could not be read.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Function Fill_TreeView1(Optional sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcEspagnol1.txt", Optional sSeperator As String = "|") As Boolean
        Dim aFields As String() ' procédure de la lecture des fichiers pour les entrer dans le controle listview
        Dim AryLines As New ArrayList
        Dim bRet As Boolean = False
        Try
            Dim item As ListViewItem
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overridden, so every line is split on the pipe character.
            sSeperator = "|"
            ' Opening a missing file throws here, before the existence check, so the Catch leaves
            ' the result False.
            Dim objReader As New System.IO.StreamReader(sPath)

            If (System.IO.File.Exists(sPath)) Then
                Me.ListView1.View = View.Details '' information supplémentaire
                Me.ListView1.GridLines = True ''  information supplémentaire
                Me.ListView1.FullRowSelect = True ' information supplémentaire
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        aFields = sLine.Split(sSeperator)
                        ' Fields 0 and 1 are the question text, 2 is the expected answer and 3 the
                        ' explanation; a line with fewer than four fields makes the later SubItems
                        ' lookups throw.
                        item = New ListViewItem(aFields)
                        ListView1.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            ' True means only that no exception occurred, even when the file held no lines.
            bRet = True
        Catch ex As Exception
        End Try
        'creation , manipulation de la procedure apres avoir lu le fichier dans son emplacement choisi
        Return bRet
    End Function

    Private Sub ChoixLecon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixLecon.SelectedIndexChanged
        If ChoixLecon.SelectedIndex = 0 Then
            'parametres pour les assignements 
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            ' Rnd is below 1, so the index stays in 0 to Count-1: with 10 rows and Rnd 0.73,
            ' 10*0.73=7.3 truncates to 7. With no rows the index is 0 and the lookup below throws.
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            ' Answer and explanation wait in Tampon and Tampon2 until the answer button compares
            ' and reveals them.
            Tampon.Text = item1.SubItems(2).Text
            Tampon2.Text = item1.SubItems(3).Text


        End If
    End Sub

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = "" ' manipulation des elements 
        SolutionOk.Text = ""
        SolutionOk.Visible = True
        Enonce2.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ' Restores the button text and colour that the answer and timer handlers change.
        BtnReponse.Text = "Answer"
        BtnReponse.BackColor = Color.Turquoise
        Explication.Text = ""
        If ChoixLecon.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            i = ListView1.Items.Count
            i = Int(i * (Rnd() + 0))
            item1 = ListView1.Items.Item(i)
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(2).Text 'récupération de la solution de la question
            Tampon2.Text = item1.SubItems(3).Text


        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Solution.Enabled = False
        SolutionOk.Text = Tampon.Text
        Explication.Text = Tampon2.Text
        If Solution.Text = Tampon.Text Then 'procédure de comparaison avec la reponse tapée et celle de la solution stockée
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Good"
            BtnReponse.BackColor = Color.LightGreen
        End If


        ' Both branches stop the countdown; only the next button or reselecting the lesson
        ' restarts it.
        If Not Solution.Text = Tampon.Text Then
            Timer1.Stop()
            BtnReponse.Text = "Not"
            BtnReponse.BackColor = Color.OrangeRed
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'timer
        Chrono.Text -= 1
        ' Chrono holds text, so the decrement and this test rely on Visual Basic converting it to
        ' a number and back; starting from 180, this block runs on the 180th tick.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            Solution.Enabled = False
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
            ' Reads the same answer field that was copied into Tampon.
            SolutionOk.Text = item1.SubItems(2).Text
        End If


    End Sub
End Class

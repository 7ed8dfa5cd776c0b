Imports System.IO
Public Class JeuxMorale2
    Private a As Double
    Private b As Double
    Private c As Double
    Private d As Double
    Private a1 As Double
    Private b1 As Double
    Private c1 As Double
    Private d1 As Double
    Private a2 As Double
    Private b2 As Double
    Private c2 As Double
    Private d2 As Double
    Private a3 As Double
    Private b3 As Double
    Private c3 As Double
    Private d3 As Double
    Private x As Double
    Private y As Double
    Private z As Double
    Private dx As Double
    Private dy As Double
    Private dz As Double
    Private k As Double
    Private k1 As Double
    Private k2 As Double
    Private k3 As Double
    Private k4 As Double
    Private k5 As Double
    Private m As Double
    Private n As Double
    Private p As Double
    Private m1 As Double
    Private n1 As Double
    Private p1 As Double
    Private arrangement As Double
    Private i As Integer
    ''' <summary>
    ''' Folder prefix placed before the question file path. It is read when the fields are
    ''' initialised and again in the Load handler, and an unset String concatenates as an empty
    ''' string.
    ''' </summary>
    Private chemin As String
    Private item1 As ListViewItem
    Private item2 As ListViewItem
    ''' <summary>
    ''' Field initialisers run during construction, so this path takes whatever chemin holds at that
    ''' moment. Fill_TreeView uses it only when it is given an empty path.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\Morale2.txt"
    ''' <summary>
    ''' Loads every question row, then draws the first question. BtnSuivant_Click repeats the same
    ''' draw for each later question.
    ''' </summary>
    Private Sub JeuxMorale2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName                'Récupération du nom du projet
        If Not Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\Morale2.txt", "|") Then
            ' Return right after Close so that the draw below never indexes an empty ListView1.
            Me.Close()
            Return
        End If
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Timer1.Start()
        Chrono.Text = "180"
        Randomize()
        i = ListView1.Items.Count
        ' Rnd returns a value in [0, 1), so Int gives a row index from 0 to Count - 1. For
        ' example, with 10 rows and Rnd = 0.73 the index is Int(7.3) = 7. An empty file leaves
        ' Count at 0, and Items.Item(0) then throws.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)
        ' k is 0 to 3 and picks one of four fixed orders for the first four columns. Column 4
        ' always goes to Tampon as the expected answer. For a row "A|B|C|D|B" with k = 2, the
        ' labels read D, B, C, A and Tampon holds B.
        k = Int(4 * (Rnd() + 0))
        If k = 0 Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
        If k = 1 Then
            Enonce1.Text = item1.SubItems(1).Text
            Enonce2.Text = item1.SubItems(0).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
        If k = 2 Then
            Enonce1.Text = item1.SubItems(3).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
        If k = 3 Then
            Enonce1.Text = item1.SubItems(2).Text
            Enonce2.Text = item1.SubItems(3).Text
            Enonce3.Text = item1.SubItems(0).Text
            Enonce4.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
    End Sub
    ''' <summary>
    ''' Reads the question file line by line and adds one ListViewItem per line. The first field
    ''' becomes the item text and the rest become subitems, so a line needs at least five fields
    ''' before the draws can read SubItems(4).
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                   Optional ByVal sSeperator As String = "|") As Boolean
        Dim myArrayList As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim sLine As String = ""
            Dim content() As String
            Dim lItem As ListViewItem
            ' An empty path falls back to textfile1.
            Select Case Len(sPath)
                Case 0
                    sPath = textfile1
            End Select
            ' The separator argument is overwritten here, so any value a caller passes is ignored.
            sSeperator = "|"
            ' If the file does not exist, this constructor throws. The Catch then shows the
            ' message and the function returns False.
            Dim objReader As New IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do                                            'On boucle sur l'objReader
                    sLine = objReader.ReadLine()              'On lit ligne par ligne
                    If Not sLine Is Nothing Then
                        ' Split receives the one-character separator as a Char. A line with no "|"
                        ' yields a single field.
                        content = sLine.Split(sSeperator)
                        lItem = New ListViewItem(content)
                        ListView1.Items.Add(lItem)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()                             'On ferme la lecture du fichier
            End If
            ' False is returned only when opening or reading raised an exception. The Load handler
            ' then closes the form.
            bSuccess = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bSuccess
    End Function
    ''' <summary>
    ''' The answer is copied into ReponseOk only when it is checked, so the expected text stays
    ''' hidden until the player commits.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        ReponseOk.Text = Tampon.Text
        ' The two tests are complementary, so exactly one block runs. Both stop the countdown and
        ' disable Reponse, which prevents a second typed answer.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Starts the next question. The same random row can come up again because rows are drawn with
    ''' replacement.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As Object, e As EventArgs) Handles BtnSuivant.Click
        Timer1.Start()
        ' Chrono counts Timer1 ticks; each tick takes one off this starting value of 180.
        Chrono.Text = "180"
        ImageRater.Visible = False
        TexteRater.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ReponseOk.Text = ""
        ' Clears the previous typed answer before a new question is drawn.
        Reponse.Text = ""
        Reponse.Enabled = True
        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)
        k = Int(4 * (Rnd() + 0))
        If k = 0 Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
        If k = 1 Then
            Enonce1.Text = item1.SubItems(1).Text
            Enonce2.Text = item1.SubItems(0).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
        If k = 2 Then
            Enonce1.Text = item1.SubItems(3).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(0).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
        If k = 3 Then
            Enonce1.Text = item1.SubItems(2).Text
            Enonce2.Text = item1.SubItems(3).Text
            Enonce3.Text = item1.SubItems(0).Text
            Enonce4.Text = item1.SubItems(1).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and written back as text. For example,
        ' "180" becomes "179".
        Chrono.Text = Chrono.Text - 1
        ' The label text is compared numerically. At zero the round ends as a loss and shows
        ' TempsFini instead of TexteRater.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking a choice label submits its text as the answer, just like typing it and pressing
    ''' BtnReponse.
    ''' </summary>
    Private Sub Enonce1_Click(sender As Object, e As EventArgs) Handles Enonce1.Click
        Reponse.Text = Enonce1.Text
        ReponseOk.Text = Tampon.Text
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    Private Sub Enonce2_Click(sender As Object, e As EventArgs) Handles Enonce2.Click
        ' The label text is copied into Reponse so the player sees which choice was submitted.
        Reponse.Text = Enonce2.Text
        ReponseOk.Text = Tampon.Text
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    Private Sub Enonce3_Click(sender As Object, e As EventArgs) Handles Enonce3.Click
        ' The comparison against Tampon is the same as in BtnReponse_Click.
        Reponse.Text = Enonce3.Text
        ReponseOk.Text = Tampon.Text
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    Private Sub Enonce4_Click(sender As Object, e As EventArgs) Handles Enonce4.Click
        ' Because each order keeps all four columns, one of the four labels can match Tampon. This
        ' holds only when column 4 equals one of the first four columns.
        Reponse.Text = Enonce4.Text
        ReponseOk.Text = Tampon.Text
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
        If Reponse.Text <> ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub
End Class

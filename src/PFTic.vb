' Runs a timed quiz form. The questions file is read line by line into the hidden ListView1, and
' each line is split on "|" into a question and its answer. A random row is shown in Enonce, its
' answer is kept in the hidden Tampon, and Timer1 counts Chrono down from 120. BtnReponse compares
' the typed Solution with Tampon. BtnSuivant draws a fresh row and restarts the countdown, and the
' shared field i links the drawn row to the later answer check.
Option Explicit On
Imports System.IO     'à placer avant un module
Imports System         '''''''' Normalement cette ligne n'est pas necessaire ;'''''''''''''''''''''

Public Class PFTic
    Dim chemin As String
    ''' <summary>
    ''' Built once when the form is created, from whatever chemin holds at that moment;
    ''' Fill_TreeView1 falls back to it only when given an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Primaire\Tic.txt"
    ''' <summary>
    ''' i is the index of the row last drawn, reused by BtnReponses_Click; y is the row count at the
    ''' time of the draw.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem

    Dim N0, N1, N2, N3 As String

    Private Sub PFTic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Chrono.Text = "120"
        Reponse.Text = ""
        Solution.Text = ""
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        Tampon.Visible = False
        ListView1.Visible = False
        TempsFini.Visible = False
        Reponse.Visible = True

        Text = My.Application.Info.AssemblyName

        ' Must run before the draw below, because the draw reads its rows from ListView1.
        Fill_TreeView1(chemin & "\SYVEBEX\Questionnaire\Primaire\Tic.txt")

        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd gives a value from 0 up to but not including 1, so Int keeps i within 0 to y-1;
            ' with y = 5 and Rnd = 0.73, 3.65 becomes row 3.
            i = CInt(Int(y * Rnd() + 0))
            Enonce.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            ' The answer is the second "|" field of the line, so each line needs at least two
            ' fields.
            Tampon.Text = item1.SubItems(1).Text
        End If


    End Sub
    ''' <summary>
    ''' Fills ListView1, returning True once the file is read and False if any exception is raised,
    ''' which the Catch swallows.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Tic.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim LookIn1 As New ArrayList                    'on définit une nouvelle variable... comme un tableau (Array)
        Dim bTest As Boolean = False                    'Test pour le retour du type Boolean
        Dim itm1 As ListViewItem              'Listview1
        Try
            Dim sTempo As String = ""                   'prépare une variable de type String
            Dim sData() As String                       'prépare un tableau de type String
            If Len(sPath) = 0 Then                      'si la longueur recherchée est égale à 0 pour le chemin fouillé (ou sPath)
                sPath = textfile1
            End If
            ' Whatever separator is passed, lines are always split on "|".
            sSeperator = "|"
            ' The reader is opened before File.Exists is checked, so a missing file throws here
            ' and ends in the Catch with False.
            Dim rd1 As New StreamReader(sPath)          'la classe StreamReader fournit une aide commode pour la lecture de données orientées caractères à partir d’un flux.
            If File.Exists(sPath) Then                  'si le fichier définit par sPath existe alors
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do                                      'la boucle sera exécutée tant que la condition reste vraie

                    sTempo = rd1.ReadLine()
                    If Not sTempo Is Nothing Then
                        sData = sTempo.Split(sSeperator)
                        ' The first field becomes the row text (the question) and the remaining
                        ' fields its subitems.
                        itm1 = New ListViewItem(sData)
                        ListView1.Items.Add(itm1)
                    End If
                Loop Until sTempo Is Nothing
                rd1.Close()
            End If
            bTest = True
        Catch ex As Exception

        End Try
        Return (bTest)
    End Function

    ''' <summary>
    ''' Resets the form to its question state and draws another random row the same way as the Load
    ''' handler, which may repeat the current one.
    ''' </summary>
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = ""
        Reponse.Text = ""
        Reponse.Visible = True
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        Timer1.Start()
        Chrono.Text = "120"
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = CInt(Int(y * Rnd() + 0))
            Enonce.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            Tampon.Text = item1.SubItems(1).Text

        End If
    End Sub
    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If


        item1 = ListView1.Items(i)
        ' The expected answer is revealed in every case, even when time has run out.
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' Plain string equality: case, spacing and accents must match the stored answer exactly.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If
        ' The complement of the test above, so exactly one of the two outcomes is shown, and
        ' Solution is locked against a second try.
        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            Solution.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono doubles as the countdown state: its text is parsed, decremented and written back
        ' on each tick.
        Chrono.Text = CStr(CDbl(Chrono.Text) - 1)
        ' The string is compared with 0 through implicit conversion; reaching it stops the timer
        ' and locks Solution, after which BtnReponse only reveals the answer.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub



End Class

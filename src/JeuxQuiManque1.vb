''' <summary>
''' Runs a timed guessing round: at load, each line of a pipe-separated text file becomes a row of
''' ListView1, and one random row fills four statement labels while its fifth field, the expected
''' answer, is held in Tampon. Timer1 counts Chrono down from 180, one step per tick. The round ends
''' either when BtnReponse compares the typed answer with Tampon or when the count reaches zero.
''' BtnSuivant starts a new round from the rows already loaded, so the file must be read in Load
''' before any random pick.
''' </summary>
Public Class JeuxQuiManque1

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
    Dim chemin As String
    ' Déclaration d'un item (un élément de la liste)
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' Built when the form object is created, before Load runs, from whatever chemin holds then; it
    ''' is used only when Fill_TreeView receives an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\QuiManque1.txt"


    Private Sub JeuxQuiManque1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\QuiManque1.txt", "|")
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
        ' Rnd returns a value in [0,1), so the index runs from 0 to count-1; with 10 rows and Rnd
        ' = 0.37 the result is Int(3.7) = 3.
        i = Int(i * (Rnd() + 0)) ' Donne n° item aleatoire
        ' Rnd stays below 1, so Int(1 * Rnd()) is always 0 and the block below runs on every pick.
        k = Int(1 * (Rnd() + 0))
        ' Sélection
        ' Define an Item.
        item1 = ListView1.Items.Item(i)
        If (k = 0) Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            ' Each row needs at least five fields: the first four are shown, and the fifth is kept
            ' in Tampon for BtnReponse to compare against.
            Tampon.Text = item1.SubItems(4).Text
        End If

    End Sub



    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim Resultat() As String
        Dim vItems As New ArrayList
        Dim bFill As Boolean = False
        Dim txtLine As String

        Try
            txtLine = ""
            ' check input
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here, is
            ' caught below, and the function returns False without adding rows.
            Dim TextReader As New System.IO.StreamReader(sPath)
            ' Read the File 
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    txtLine = TextReader.ReadLine
                    If Not txtLine Is Nothing Then

                        ' A line "a|b|c|d|e" gives five strings, which become the row's text and
                        ' its four subitems, in order.
                        Resultat = txtLine.Split(CChar(sSeperator))
                        Dim lvi As New ListViewItem(Resultat)
                        ListView1.Items.Add(lvi)

                    End If
                Loop While Not txtLine Is Nothing

                TextReader.Close()

            End If

            ' Reached only if no exception was raised; any failure leaves bFill False and is
            ' otherwise silent.
            bFill = True

        Catch myException As Exception

        End Try

        Return (bFill)

    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Tampon.Text
        ' Exact string comparison of the typed text with the stored answer; either outcome stops
        ' the countdown and locks the entry until BtnSuivant enables it again.
        If (Reponse.Text = ReponseOk.Text) Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False


        End If
        If Not (Reponse.Text = ReponseOk.Text) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If


    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Repeats the Load reset and random pick without re-reading the file, and also clears the
        ' previous typed answer.
        Timer1.Start()
        Chrono.Text = "180"
        ImageRater.Visible = False
        TexteRater.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reponse.Enabled = True
        Randomize()
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0)) ' Donne n° item aleatoire
        k = Int(1 * (Rnd() + 0))
        item1 = ListView1.Items.Item(i)
        If (k = 0) Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Tampon.Text = item1.SubItems(4).Text
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text, so the subtraction and the test against 0 rely on implicit
        ' string-number conversion: "180" becomes 179 and is written back as text.
        Chrono.Text -= 1
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            ' A time-out shows the failure image and TempsFini but leaves TexteRater hidden, which
            ' is how it differs on screen from a wrong answer.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub
End Class

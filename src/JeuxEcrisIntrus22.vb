' Runs a timed odd-one-out round on divisibility. Four numbers are shown: three follow a rule
' (even, odd, or a multiple of 3, 5 or 9) and one breaks it, and the player types the one that
' breaks it. Load and BtnSuivant_Click each draw the rule index y, the position k and the bases a
' to d. They write the four numbers to the Enonce boxes and the expected answer to Tampon.
' BtnReponse_Click compares the typed text with Tampon and shows the rule for y, while Timer1_Tick
' counts Chrono down from 180 and ends the round at zero.
Imports System.IO

Public Class JeuxEcrisIntrus22

  ' Déclaration des variables
  Dim a As Double '2X
  ''' <summary>
  ''' Together with a, c and d, these are the four random bases drawn each round, each a whole
  ''' number from 0 to 19; every shown number is the rule's multiplier times one base, plus 1 for
  ''' the odd one out.
  ''' </summary>
  Dim b As Double '2Y
  Dim c As Double
  Dim d As Double

  Dim a1 As Double '2X
  Dim b1 As Double '2Y
  Dim c1 As Double
  Dim d1 As Double

  Dim a2 As Double '2X
  Dim b2 As Double '2Y
  Dim c2 As Double
  Dim d2 As Double

  Dim a3 As Double '2X
  Dim b3 As Double '2Y
  Dim c3 As Double
  Dim d3 As Double

  Dim x As Double '2X
  ''' <summary>
  ''' Holds the rule index from 0 to 4 for the current round, kept as a field so BtnReponse_Click
  ''' can show the matching rule after the answer.
  ''' </summary>
  Dim y As Double '2Y
  Dim z As Double

  Dim dx As Double '2X
  Dim dy As Double '2Y
  Dim dz As Double

  ''' <summary>
  ''' Position index from 0 to 3 that decides which of the four boxes gets the odd one out.
  ''' </summary>
  Dim k As Double
  Dim k1 As Double
  Dim k2 As Double
  Dim k3 As Double
  Dim k4 As Double
  Dim k5 As Double

  Dim m As Double
  Dim n As Double
  Dim p As Double

  Dim m1 As Double
  Dim n1 As Double
  Dim p1 As Double

  Dim arrangement As Double

  Dim i As Integer
  Dim chemin As String

  Dim item1 As ListViewItem
  Dim item2 As ListViewItem

  ''' <summary>
  ''' Built once when the form object is created, from whatever chemin holds at that moment;
  ''' Fill_TreeView uses it only when it is handed an empty path.
  ''' </summary>
  Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Jeux\EcrireIntrus1.txt"


  ''' <summary>
  ''' Sets up the first round; BtnSuivant_Click repeats the same generation steps, so any change to
  ''' the rules must be made in both places.
  ''' </summary>
  Private Sub JeuxEcrisIntrus22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' Déclaration du titre de la fenêtre
    Me.Text = My.Application.Info.AssemblyName

    ' Remplissage du listview1 à partir de cette fonction
    Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Jeux\EcrireIntrus1.txt", "|")

    ' Instructions de départ
    ImageRater.Visible = False
    ImageTrouver.Visible = False
    TexteRater.Visible = False
    TexteTrouver.Visible = False
    TempsFini.Visible = False

    Reponse.Enabled = True

    ReponseOk.Text = ""
    Methode.Text = ""

    ' Starts the 180-step countdown that Timer1_Tick decrements.
    Timer1.Start()
    Chrono.Text = "180"

    ' Code ou script pour générer les déterminants
    Randomize()

    ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) gives a whole number from 0 to 19; the "+
    ' 0" changes nothing.
    a = Int(20 * (Rnd() + 0))
    b = Int(20 * (Rnd() + 0))
    c = Int(20 * (Rnd() + 0))
    d = Int(20 * (Rnd() + 0))
    ' Picks the rule: 0 even, 1 odd, 2 multiple of 3, 3 multiple of 5, 4 multiple of 9.
    y = Int(5 * (Rnd() + 0))
    If y = 0 Then
      ' For the even rule, k = 0 puts the odd number fourth, 1 first, 2 second and 3 third.
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        ' The Double is turned into text such as "8" by implicit conversion, and the answer check
        ' later compares these strings exactly.
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d + 1
        ' Tampon keeps the intruder as text so the answer button can compare against it; with d =
        ' 6 it shows "13" while the others are even.
        Tampon.Text = 2 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * a + 1
      End If
      If k = 2 Then
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * c + 1
      End If
    End If
    ' Rule reversed: three odd numbers 2x + 1 and one even 2x, and here k = 0 puts the even one
    ' first, 1 second, 2 third, 3 fourth.
    If y = 1 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d + 1
        Tampon.Text = 2 * a
      End If
      If k = 1 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d + 1
        Tampon.Text = 2 * b
      End If
      If k = 2 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d + 1
        Tampon.Text = 2 * c
      End If
      If k = 3 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * d
      End If
    End If
    ' Three multiples of 3 and one number with remainder 1; k = 0 puts it fourth, 1 third, 2
    ' second, 3 first. Example: a = 4, b = 7, c = 5, d = 2, k = 1 gives 12, 21, 16, 6 with Tampon
    ' "16".
    If y = 2 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 3 * a
        Enonce2.Text = 3 * b
        Enonce3.Text = 3 * c
        Enonce4.Text = 3 * d + 1
        Tampon.Text = 3 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 3 * a
        Enonce2.Text = 3 * b
        Enonce3.Text = 3 * c + 1
        Enonce4.Text = 3 * d
        Tampon.Text = 3 * c + 1
      End If
      If k = 2 Then
        Enonce1.Text = 3 * a
        Enonce2.Text = 3 * b + 1
        Enonce3.Text = 3 * c
        Enonce4.Text = 3 * d
        Tampon.Text = 3 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 3 * a + 1
        Enonce2.Text = 3 * b
        Enonce3.Text = 3 * c
        Enonce4.Text = 3 * d
        Tampon.Text = 3 * a + 1
      End If
    End If
    ' Same layout with 5; a base of 0 shows 0, which still counts as a multiple, and the intruder
    ' ends in 1 or 6.
    If y = 3 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 5 * a
        Enonce2.Text = 5 * b
        Enonce3.Text = 5 * c
        Enonce4.Text = 5 * d + 1
        Tampon.Text = 5 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 5 * a
        Enonce2.Text = 5 * b
        Enonce3.Text = 5 * c + 1
        Enonce4.Text = 5 * d
        Tampon.Text = 5 * c + 1
      End If
      If k = 2 Then
        Enonce1.Text = 5 * a
        Enonce2.Text = 5 * b + 1
        Enonce3.Text = 5 * c
        Enonce4.Text = 5 * d
        Tampon.Text = 5 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 5 * a + 1
        Enonce2.Text = 5 * b
        Enonce3.Text = 5 * c
        Enonce4.Text = 5 * d
        Tampon.Text = 5 * a + 1
      End If
    End If
    ' Same layout with 9; for example c = 3 and k = 1 make the third box 28, whose digit sum 10 is
    ' not a multiple of 9.
    If y = 4 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 9 * a
        Enonce2.Text = 9 * b
        Enonce3.Text = 9 * c
        Enonce4.Text = 9 * d + 1
        Tampon.Text = 9 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 9 * a
        Enonce2.Text = 9 * b
        Enonce3.Text = 9 * c + 1
        Enonce4.Text = 9 * d
        Tampon.Text = 9 * c + 1
      End If
      If k = 2 Then
        Enonce1.Text = 9 * a
        Enonce2.Text = 9 * b + 1
        Enonce3.Text = 9 * c
        Enonce4.Text = 9 * d
        Tampon.Text = 9 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 9 * a + 1
        Enonce2.Text = 9 * b
        Enonce3.Text = 9 * c
        Enonce4.Text = 9 * d
        Tampon.Text = 9 * a + 1
      End If
    End If
  End Sub
  ''' <summary>
  ''' Loads each line of a text file into ListView1 as one row, with the parts between separators as
  ''' columns. It returns True when reading finishes and False when an exception is caught.
  ''' </summary>
  Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

    Dim lineText As String
    Dim sptArray() As String
    Dim myReader As StreamReader
    Dim lvItem As ListViewItem

    Dim lines As New ArrayList
    Dim Success As Boolean = False

    Try
      lineText = ""
      ' Donner un chemin par défaut si pas déjà donné. Modifiez la valeur par défaut
      If Len(sPath) = 0 Then sPath = _
         textfile1
      ' Donner un séparateur par défaut si pas déjà donné. Modifiez la valeur par défault
      sSeperator = "|"

      ' The reader is opened before the existence check, so a missing file raises here and is
      ' caught below, leaving Success False.
      myReader = New StreamReader(sPath)
      If IO.File.Exists(sPath) Then

        ListView1.View = View.Details

        ListView1.GridLines = True
        ListView1.FullRowSelect = True
        ' ReadLine returns Nothing at end of file, which ends the loop.
        Do
          lineText = myReader.ReadLine
          ' Skips the final Nothing; an empty line still adds a row with one blank column.
          If lineText Is Nothing = False Then

            sptArray = lineText.Split(sSeperator)

            lvItem = New ListViewItem(sptArray)
            ListView1.Items.Add(lvItem)

          End If
        Loop While lineText Is Nothing = False
        myReader.Close()

      End If
      ' Reached only when no exception occurred above.
      Success = True
    Catch ex As Exception

    End Try

    Return Success
  End Function

  ''' <summary>
  ''' Checks the typed answer once and ends the round either way: the timer stops and input is
  ''' disabled until BtnSuivant_Click.
  ''' </summary>
  Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
    ReponseOk.Text = Tampon.Text
    ' Exact text comparison, so "16 " or "016" counts as wrong for the answer "16".
    If Reponse.Text = ReponseOk.Text Then
      Timer1.Stop()
      ImageTrouver.Visible = True
      TexteTrouver.Visible = True
      ImageRater.Visible = False
      TexteRater.Visible = False
      TempsFini.Visible = False

      Reponse.Enabled = False

    End If
    ' The complement of the test above, so exactly one of the two outcome blocks runs.
    If Reponse.Text <> ReponseOk.Text Then
      Timer1.Stop()
      ImageRater.Visible = True
      TexteRater.Visible = True
      ImageTrouver.Visible = False
      TexteTrouver.Visible = False
      TempsFini.Visible = False

      Reponse.Enabled = False

    End If
    ' Shows the rule for the y drawn at the start of this round, whether the answer was right or
    ' wrong.
    If y = 0 Then
      Methode.Text = "Un nombre est divisible par 2 s'il est un nombre pair. Exemple : 8; 14; 500; 306"
    End If
    If y = 1 Then
      Methode.Text = "Un nombre impair est un nombre qui ne se termine pas par 0; 2; 4; 6 ou 8. Exemple : 7; 11; 35; 109"
    End If
    If y = 2 Then
      Methode.Text = "Un nombre est divisible par 3 si la somme de ses chiffres est un multiple de 3. Exemple : 15 = 1 + 5 = 6 = 3x2. Donc 15 est divisible par 3."
    End If
    If y = 3 Then
      Methode.Text = "Un nombre est divisible par 5 s'il se termine par 0 ou 5. Exemple : 15;  60; 35; 210 sont divisibles par 5."
    End If
    If y = 4 Then
      Methode.Text = "Un nombre est divisible par 9 si la somme de ses chiffres est un multiple de 9. Exemple : 135 = 1 + 3 + 5 = 9 = 9x1. Donc 135 est divisible par 9."
    End If
  End Sub

  ''' <summary>
  ''' Starts a new round: resets the countdown, hides every result, clears the answer and redraws
  ''' all values with the same steps as the load handler.
  ''' </summary>
  Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
    Timer1.Start()
    Chrono.Text = "180"
    ImageRater.Visible = False
    TexteRater.Visible = False
    ImageTrouver.Visible = False
    TexteTrouver.Visible = False
    TempsFini.Visible = False

    ReponseOk.Text = ""
    Reponse.Text = ""
    Methode.Text = ""
    Reponse.Enabled = True

    ' Reseeds from the system timer before drawing, as at load.
    Randomize()

    ' The bases, y and k are drawn again, and each Enonce box and Tampon are overwritten by
    ' exactly one branch below.
    a = Int(20 * (Rnd() + 0))
    b = Int(20 * (Rnd() + 0))
    c = Int(20 * (Rnd() + 0))
    d = Int(20 * (Rnd() + 0))
    y = Int(5 * (Rnd() + 0))
    If y = 0 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d + 1
        Tampon.Text = 2 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * a + 1
      End If
      If k = 2 Then
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * c + 1
      End If
    End If
    If y = 1 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 2 * a
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d + 1
        Tampon.Text = 2 * a
      End If
      If k = 1 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d + 1
        Tampon.Text = 2 * b
      End If
      If k = 2 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c
        Enonce4.Text = 2 * d + 1
        Tampon.Text = 2 * c
      End If
      If k = 3 Then
        Enonce1.Text = 2 * a + 1
        Enonce2.Text = 2 * b + 1
        Enonce3.Text = 2 * c + 1
        Enonce4.Text = 2 * d
        Tampon.Text = 2 * d
      End If
    End If
    If y = 2 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 3 * a
        Enonce2.Text = 3 * b
        Enonce3.Text = 3 * c
        Enonce4.Text = 3 * d + 1
        Tampon.Text = 3 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 3 * a
        Enonce2.Text = 3 * b
        Enonce3.Text = 3 * c + 1
        Enonce4.Text = 3 * d
        Tampon.Text = 3 * c + 1
      End If
      If k = 2 Then
        Enonce1.Text = 3 * a
        Enonce2.Text = 3 * b + 1
        Enonce3.Text = 3 * c
        Enonce4.Text = 3 * d
        Tampon.Text = 3 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 3 * a + 1
        Enonce2.Text = 3 * b
        Enonce3.Text = 3 * c
        Enonce4.Text = 3 * d
        Tampon.Text = 3 * a + 1
      End If
    End If
    If y = 3 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 5 * a
        Enonce2.Text = 5 * b
        Enonce3.Text = 5 * c
        Enonce4.Text = 5 * d + 1
        Tampon.Text = 5 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 5 * a
        Enonce2.Text = 5 * b
        Enonce3.Text = 5 * c + 1
        Enonce4.Text = 5 * d
        Tampon.Text = 5 * c + 1
      End If
      If k = 2 Then
        Enonce1.Text = 5 * a
        Enonce2.Text = 5 * b + 1
        Enonce3.Text = 5 * c
        Enonce4.Text = 5 * d
        Tampon.Text = 5 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 5 * a + 1
        Enonce2.Text = 5 * b
        Enonce3.Text = 5 * c
        Enonce4.Text = 5 * d
        Tampon.Text = 5 * a + 1
      End If
    End If
    If y = 4 Then
      k = Int(4 * (Rnd() + 0))
      If k = 0 Then
        Enonce1.Text = 9 * a
        Enonce2.Text = 9 * b
        Enonce3.Text = 9 * c
        Enonce4.Text = 9 * d + 1
        Tampon.Text = 9 * d + 1
      End If
      If k = 1 Then
        Enonce1.Text = 9 * a
        Enonce2.Text = 9 * b
        Enonce3.Text = 9 * c + 1
        Enonce4.Text = 9 * d
        Tampon.Text = 9 * c + 1
      End If
      If k = 2 Then
        Enonce1.Text = 9 * a
        Enonce2.Text = 9 * b + 1
        Enonce3.Text = 9 * c
        Enonce4.Text = 9 * d
        Tampon.Text = 9 * b + 1
      End If
      If k = 3 Then
        Enonce1.Text = 9 * a + 1
        Enonce2.Text = 9 * b
        Enonce3.Text = 9 * c
        Enonce4.Text = 9 * d
        Tampon.Text = 9 * a + 1
      End If
    End If
  End Sub

  ''' <summary>
  ''' Each tick removes one from the displayed count, so the round ends after 180 ticks if no answer
  ''' is given.
  ''' </summary>
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    ' The text is converted to a number, decreased, and written back as text, so Chrono holds only
    ' the count.
    Chrono.Text -= 1
    ' At zero the round is lost: the failure image and time-over message appear, TexteRater stays
    ' hidden, and input is disabled.
    If Chrono.Text = 0 Then
      Timer1.Stop()
      ImageRater.Visible = True
      TempsFini.Visible = True
      ImageTrouver.Visible = False
      TexteTrouver.Visible = False

      Reponse.Enabled = False

    End If
  End Sub

End Class

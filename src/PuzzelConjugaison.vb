' Loads lines of '|'-separated text into a hidden ListView. On each start it picks one line at
' random and spreads its first eight fields over Button1 to Button8 in one of eleven fixed
' shuffled orders, leaving Button9 blank. Each button click hands the clicked button and its grid
' neighbours to cblev1. A countdown in Chrono, driven by Timer1, checks on every tick whether
' Button1 to Button8 show the fields in file order, and shows the success labels if so. At zero it
' shows the failure labels and writes the solution back. BtnCommencer_Click sets N1 to N8, i1 and
' item1, and Timer1_Tick reads them.
Imports System.IO

Public Class PuzzelConjugaison
    ''' <summary>
    ''' m, n and o get fixed coordinates on load, 96 pixels apart on one row.
    ''' </summary>
    Dim m, n, o, p, q, r, s, t As Point
    ''' <summary>
    ''' N1 to N8 hold the first eight fields of the chosen line in file order. That order is the
    ''' solved arrangement the timer checks for, and the one shown when time runs out.
    ''' </summary>
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String
    Dim N4 As String
    Dim N5 As String
    Dim N6 As String
    Dim N7 As String
    Dim N8 As String
    ''' <summary>
    ''' Default data file; Fill_TreeView1 falls back to it when given an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\PuzzelConjugaison.txt"
    ''' <summary>
    ''' i1 is the row picked from ListView1, i selects one of the eleven shuffled layouts, and y
    ''' holds the row count used to draw i1.
    ''' </summary>
    Dim i, i1, y As Integer
    ''' <summary>
    ''' Row picked by BtnCommencer_Click; the win check in Timer1_Tick compares the buttons against
    ''' its subitems.
    ''' </summary>
    Dim item1 As ListViewItem


    ''' <summary>
    ''' Puts the form in a waiting state: result labels and countdown are hidden, and all nine
    ''' buttons stay disabled until BtnCommencer_Click enables them.
    ''' </summary>
    Private Sub PuzzelConjugaison_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Position des bouttons 
        m.X = 6 : m.Y = 6
        n.X = 102 : n.Y = 6
        o.X = 198 : o.Y = 6

        'Invisibilite des TexteTrouver,TexteRater,ImageRater,ImageTrouver,Chrono 
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False

        'Désactiver les bouttons 
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False

        'Afficher le text de la form au niveau de caption
        Me.Text = My.Application.Info.AssemblyName

        'Remplir le listview
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\PuzzelConjugaison.txt", "|")
        ' The list only stores puzzle rows for BtnCommencer_Click to read and stays hidden from
        ' the player.
        ListView1.Visible = False

    End Sub

    ''' <summary>
    ''' Adds one ListView1 item per line: the first field becomes the item text and the rest become
    ''' subitems. Returns True only when no exception occurred; PuzzelConjugaison_Load ignores the result.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\PuzzelConjugaison.txt", _
                                     Optional ByVal sSeperator As String = "|") As Boolean
        Dim oSR As System.IO.StreamReader
        Dim sLine As String
        Dim col As ArrayList
        Dim lvItem As ListViewItem
        Dim arr() As String
        Dim bSuccess As Boolean

        col = New ArrayList
        bSuccess = False

        Try
            sLine = ""
            ' An empty path falls back to textfile1, so the default argument and the field name
            ' the same file.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator the caller passes is overwritten, and CChar below keeps only its
            ' first character, so lines are split on '|'.
            sSeperator = "|"

            ' Opening the reader throws if the file cannot be opened. The Catch then returns False
            ' and leaves ListView1 as it was.
            oSR = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                'Set the view of the listview to Details view
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                'Read a line of text from the text file to sLine
                ' Loops until there are no more lines in the text file
                Do
                    'Set sLine to one line of text
                    sLine = oSR.ReadLine()
                    ' ReadLine returns Nothing at end of file, and the same test ends the loop. An
                    ' empty line still adds an item with one empty field.
                    If Not sLine Is Nothing Then
                        arr = sLine.Split(CChar(sSeperator))
                        ' The first field becomes the item text and the rest become subitems 1, 2
                        ' and so on. BtnCommencer_Click reads subitems up to 7, so each line needs
                        ' at least eight fields, e.g. a|b|c|d|e|f|g|h.
                        lvItem = New ListViewItem(arr)
                        ListView1.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                oSR.Close()
            End If
            bSuccess = True
        Catch ex As Exception

        End Try
        Return bSuccess
    End Function
    ''' <summary>
    ''' Each handler passes the clicked button with every button directly beside it in a 3x3 grid
    ''' numbered row by row (1 2 3 / 4 5 6 / 7 8 9). Corners have two neighbours, edges three, and
    ''' Button5 in the centre four.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cblev1(Button1, Button2)
        cblev1(Button1, Button4)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cblev1(Button2, Button1)
        cblev1(Button2, Button3)
        cblev1(Button2, Button5)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cblev1(Button3, Button2)
        cblev1(Button3, Button6)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        cblev1(Button4, Button1)
        cblev1(Button4, Button5)
        cblev1(Button4, Button7)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        cblev1(Button5, Button2)
        cblev1(Button5, Button4)
        cblev1(Button5, Button6)
        cblev1(Button5, Button8)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        cblev1(Button6, Button3)
        cblev1(Button6, Button5)
        cblev1(Button6, Button9)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        cblev1(Button7, Button4)
        cblev1(Button7, Button8)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        cblev1(Button8, Button5)
        cblev1(Button8, Button7)
        cblev1(Button8, Button9)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        cblev1(Button9, Button6)
        cblev1(Button9, Button8)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the remaining count as text; VB converts it to a number, subtracts one and
        ' writes it back. Starting from 300, it reaches zero after 300 ticks.
        Chrono.Text = Chrono.Text - 1
        ' Time is up: the grid is disabled, the failure picture and message are shown, and N1 to
        ' N8 go back in order with Button9 blank, so the player sees the solution.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False

            Button1.Text = N1
            Button2.Text = N2
            Button3.Text = N3
            Button4.Text = N4
            Button5.Text = N5
            Button6.Text = N6
            Button7.Text = N7
            Button8.Text = N8
            Button9.Text = ""

        End If
        ' Win test on each tick: time remains, a game has started (the start button reads
        ' "Rejouer"), and Button1 to Button8 show the chosen row's fields in file order. Button9
        ' is not compared.
        If Chrono.Text > 0 And BtnCommencer.Text = "Rejouer" And Button1.Text = ListView1.Items(i1).Text.ToString And
           Button2.Text = item1.SubItems.Item(1).Text.ToString And Button3.Text = item1.SubItems.Item(2).Text.ToString And
           Button4.Text = item1.SubItems.Item(3).Text.ToString And Button5.Text = item1.SubItems.Item(4).Text.ToString And
           Button6.Text = item1.SubItems.Item(5).Text.ToString And Button7.Text = item1.SubItems.Item(6).Text.ToString And
           Button8.Text = item1.SubItems.Item(7).Text.ToString Then
            Timer1.Stop()
            ImageRater.Visible = False
            TempsFini.Visible = False
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each start resets the countdown to 300, clears earlier results and re-enables the grid. The
    ''' caption "Rejouer" set here stays from then on, and the win test relies on it.
    ''' </summary>
    Private Sub BtnCommencer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCommencer.Click
        Timer1.Start()
        Chrono.Text = 300
        Chrono.Visible = True

        ImageRater.Visible = False
        TempsFini.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        BtnCommencer.Text = "Rejouer"
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        ' Seeds Rnd from the system timer so games draw different rows and layouts.
        Randomize()

        ' With no rows loaded, the countdown stops and the player is told the section is not
        ' available yet.
        If ListView1.Items.Count = 0 Then
            Timer1.Stop()
            MsgBox("Rubrique pas encore disponible")
        Else

            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so Int(y * Rnd()) is an index from 0 to y - 1. With y
            ' = 5 and Rnd = 0.73, Int(3.65) = 3 picks the fourth row.
            i1 = Int(y * Rnd() + 0)
            ' The same rule gives 0 to 10, one value for each of the eleven layouts below.
            i = Int(11 * Rnd() + 0)

            item1 = ListView1.Items(i1)

            'Recuperer la premiere valeur en  chaine de catactere
            N1 = ListView1.Items(i1).Text
            N2 = item1.SubItems(1).Text 'Recuperer la Sub item a l'indexe 1

            N3 = item1.SubItems(2).Text 'Recuperer la Sub item a l'indexe 2

            N4 = item1.SubItems(3).Text 'Recuperer la Sub item a l'indexe 3
            N5 = item1.SubItems(4).Text 'Recuperer la Sub item a l'indexe 4
            N6 = item1.SubItems(5).Text 'Recuperer la Sub item a l'indexe 5
            N7 = item1.SubItems(6).Text 'Recuperer la Sub item a l'indexe 6
            N8 = item1.SubItems(7).Text 'Recuperer la Sub item a l'indexe 7
            ' Each branch places N1 to N8 on Button1 to Button8 in a fixed shuffled order and
            ' clears Button9. Layout 0 is a full reversal: Button1 gets N8 and Button8 gets N1.
            If i = 0 Then

                Button1.Text = N8
                Button2.Text = N7
                Button3.Text = N6

                Button4.Text = N5
                Button5.Text = N4
                Button6.Text = N3

                Button7.Text = N2
                Button8.Text = N1
                Button9.Text = ""

            End If

            If i = 1 Then

                Button1.Text = N7
                Button2.Text = N6
                Button3.Text = N5

                Button4.Text = N4
                Button5.Text = N3
                Button6.Text = N2

                Button7.Text = N1
                Button8.Text = N8

                Button9.Text = ""

            End If

            If i = 2 Then

                Button1.Text = N6
                Button2.Text = N5
                Button3.Text = N4

                Button4.Text = N3
                Button5.Text = N2
                Button6.Text = N1

                Button7.Text = N8
                Button8.Text = N7

                Button9.Text = ""

            End If

            ' Layout 3 reverses only the first five: Button1 to Button5 get N5 down to N1, while
            ' Button6 to Button8 already match.
            If i = 3 Then

                Button1.Text = N5
                Button2.Text = N4
                Button3.Text = N3

                Button4.Text = N2
                Button5.Text = N1
                Button6.Text = N6

                Button7.Text = N7
                Button8.Text = N8

                Button9.Text = ""

            End If

            If i = 4 Then

                Button1.Text = N4
                Button2.Text = N3
                Button3.Text = N2

                Button4.Text = N1
                Button5.Text = N8
                Button6.Text = N7

                Button7.Text = N6
                Button8.Text = N5

                Button9.Text = ""

            End If

            If i = 5 Then

                Button1.Text = N3
                Button2.Text = N2
                Button3.Text = N1

                Button4.Text = N8
                Button5.Text = N7
                Button6.Text = N6

                Button7.Text = N5
                Button8.Text = N4

                Button9.Text = ""

            End If

            If i = 6 Then

                Button1.Text = N2
                Button2.Text = N1
                Button3.Text = N8

                Button4.Text = N6
                Button5.Text = N5
                Button6.Text = N4

                Button7.Text = N3
                Button8.Text = N7

                Button9.Text = ""

            End If

            If i = 7 Then

                Button1.Text = N1
                Button2.Text = N7
                Button3.Text = N8

                Button4.Text = N6
                Button5.Text = N5
                Button6.Text = N4

                Button7.Text = N3
                Button8.Text = N2

                Button9.Text = ""

            End If

            ' Layout 8 is closest to solved: only Button6 and Button8 are swapped, holding N8 and
            ' N6.
            If i = 8 Then

                Button1.Text = N1
                Button2.Text = N2
                Button3.Text = N3

                Button4.Text = N4
                Button5.Text = N5
                Button6.Text = N8

                Button7.Text = N7
                Button8.Text = N6

                Button9.Text = ""

            End If

            If i = 9 Then

                Button1.Text = N1
                Button2.Text = N2
                Button3.Text = N3

                Button4.Text = N6
                Button5.Text = N5
                Button6.Text = N4

                Button7.Text = N7
                Button8.Text = N8


                Button9.Text = ""

            End If
            ' Layout 10 differs from the solution only in the top row, where Button1 and Button3
            ' hold N3 and N1.
            If i = 10 Then

                Button1.Text = N3
                Button2.Text = N2
                Button3.Text = N1

                Button4.Text = N4
                Button5.Text = N5
                Button6.Text = N6

                Button7.Text = N7
                Button8.Text = N8

                ' Button9 is left blank in this layout as in all the others, matching the blank it
                ' gets when time runs out.
                Button9.Text = ""

            End If

        End If

    End Sub
End Class

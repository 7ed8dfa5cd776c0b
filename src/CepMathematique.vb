' Runs a timed arithmetic quiz form with two topics: problems and quick calculations. On load,
' each topic's pipe-separated text file is read into its own ListView, where each line becomes one
' row. Choosing a topic in Lecons, or pressing BtnSuivant, draws a random row, shows its first
' cell as the statement, resets Chrono to 180 and starts Timer1. BtnReponse then reads the second
' cell of that same row through the shared index i, so a question must be drawn before its answer
' can be shown.
Imports System.IO

Public Class CepMathematique
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\CEP\CepProbleme.txt"
    Dim textfile2 As String = "C:\SYVEBEX\Questionnaire\CEP\CepCalculRapide.txt"
    ''' <summary>
    ''' Index of the row currently shown; it is written when a question is drawn and read again when
    ''' the answer is requested.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Row count of the active list when the last question was drawn, used as the upper bound for
    ''' the random pick.
    ''' </summary>
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String

    ''' <summary>
    ''' Hides the quiz controls so that only the topic selector is visible until a topic is chosen.
    ''' </summary>
    Private Sub CepMathematique_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        ListView2.Visible = False
        ListView3.Visible = False


        N0 = "Choix"
        N1 = "Problèmes"
        N2 = "Calcul rapide"

        Lecons.Items.AddRange(New Object() {N0, N1, N2})
        ' Setting index 0 raises SelectedIndexChanged, but no branch there handles 0, so no
        ' question is drawn yet.
        Lecons.SelectedIndex = 0

        Me.Text = My.Application.Info.AssemblyName
        ' Both lists are filled after the selector is set up, so they already hold their rows by
        ' the time the user can pick a topic.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\CEP\CepProbleme.txt", "|")
        Fill_TreeView2("C:\SYVEBEX\Questionnaire\CEP\CepCalculRapide.txt", "|")

    End Sub

    ''' <summary>
    ''' Returns False when the file cannot be opened or read, and True once every line has been
    ''' added.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CEP\CepProbleme.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean

        ' Purpose  : Reads in seperated data and writes it into the ListView
        ' Notes    : Target-ListView   : ListView1
        '          : Source-TextField  : C:\SYVEBEX\Questionnaire\CEP\CepProbleme.txt

        ' Get a new ArrayList Collection
        Dim arr As New ArrayList
        Dim bReturn As Boolean = False

        Try
            ' Get a Line from Seperator Splitted String
            Dim strLine As String = ""
            Dim cells() As String
            ' Get a new ListViewItem
            Dim item As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is always overwritten with a pipe, so the value a caller
            ' passes has no effect.
            sSeperator = "|"
            ' Opening the reader throws for a path that cannot be opened; the Catch below swallows
            ' it and the function returns False, so the Exists test is reached only after the file
            ' opened.
            Dim file As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    strLine = file.ReadLine()
                    If strLine Is Nothing = False Then
                        ' Each line becomes one row: the first cell is the item Text (the
                        ' statement) and the second is SubItems(1) (the answer), e.g. "2+3|5"
                        ' gives Text "2+3" and SubItems(1) "5".
                        cells = strLine.Split(CChar(sSeperator))
                        item = New ListViewItem(cells)
                        ' Write the Item
                        ListView1.Items.Add(item)
                    End If
                Loop While strLine IsNot Nothing
                file.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Same reading logic as Fill_TreeView1, but it fills ListView2 and falls back to the
    ''' quick-calculation file when the path is empty.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CEP\CepCalculRapide.txt", _
                          Optional ByVal sSeperator As String = "|") As Boolean

        ' Purpose  : Reads in seperated data and writes it into the ListView
        ' Notes    : Target-ListView   : ListView2
        '          : Source-TextField  : C:\SYVEBEX\Questionnaire\CEP\CepCalculRapide.txt

        ' Get a new ArrayList Collection
        Dim arr As New ArrayList
        Dim bReturn As Boolean = False

        Try
            ' Get a Line from Seperator Splitted String
            Dim strLine As String = ""
            Dim cells() As String
            ' Get a new ListViewItem
            Dim item As ListViewItem

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Dim file As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    strLine = file.ReadLine()
                    If strLine Is Nothing = False Then
                        cells = strLine.Split(CChar(sSeperator))
                        item = New ListViewItem(cells)
                        ' Write the Item
                        ListView2.Items.Add(item)
                    End If
                Loop While strLine IsNot Nothing
                file.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Each branch matches one selector index and draws from its own list; index 0, the "Choix"
    ''' placeholder, matches no branch and leaves the screen unchanged.
    ''' </summary>
    Private Sub Lecons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lecons.SelectedIndexChanged
        If Lecons.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"

            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            ' Reseeds the generator from the system timer so that each draw gives a different
            ' sequence.
            Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                ' Rnd returns a value in [0, 1), so i falls between 0 and y - 1; e.g. with y = 5
                ' and Rnd = 0.73, 5 × 0.73 = 3.65 and Int gives row 3.
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView1.Items(i).Text
            End If
        End If
        ' Same steps for the quick-calculation list in ListView2.
        If Lecons.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"

            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Randomize()
            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView2.Items.Count
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView2.Items(i).Text
            End If
        End If

        ' Same steps for ListView3; the answer handler reads from this list too when index 3 is
        ' selected.
        If Lecons.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Randomize()
            If ListView3.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView3.Items.Count
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView3.Items(i).Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a new random question from the current topic's list and restarts the countdown,
    ''' repeating the steps of the selection handler.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        If Lecons.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Randomize()
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView1.Items(i).Text
            End If
        End If
        If Lecons.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Randomize()
            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView2.Items.Count
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView2.Items(i).Text
            End If
        End If

        If Lecons.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Randomize()
            If ListView3.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView3.Items.Count
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView3.Items(i).Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the answer from the row that was last drawn, found through the shared index i.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If Lecons.SelectedIndex = 1 Then
            Reponse.Visible = True
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView1.Items(i)
                ' Needs at least two pipe-separated cells on the source line, because the answer
                ' is taken from the second cell.
                Reponse.Text = item1.SubItems(1).Text
            End If
        End If

        If Lecons.SelectedIndex = 2 Then
            Reponse.Visible = True
            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView2.Items(i)
                Reponse.Text = item1.SubItems(1).Text
            End If
        End If
        If Lecons.SelectedIndex = 3 Then
            Reponse.Visible = True
            If ListView3.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView3.Items(i)
                Reponse.Text = item1.SubItems(1).Text
            End If

        End If

    End Sub

    ''' <summary>
    ''' Counts Chrono down by one on each tick and stops the timer once it reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Relies on implicit conversion between the label text and a number, e.g. "180" becomes
        ' 179, which is written back as text.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub


End Class

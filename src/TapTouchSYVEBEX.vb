Imports System.Media
Public Class TapTouchSYVEBEX
    Dim chemin As String
    ''' <summary>
    ''' Each path is concatenated once, when the form object is built, from chemin's value at that
    ''' moment. Assigning chemin later doesn't change these strings.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\TapTouch1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\TapTouch2.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\TapTouch3.txt"
    ''' <summary>
    ''' Row index of the current target, shared by the handlers. The level pick sets it, and
    ''' Lettre1_TextChanged and Lettre2_TextChanged read columns of the same row, so the two-letter
    ''' check compares against the row whose word was last shown.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    ''' <summary>
    ''' Length of a round in timer ticks, and also the divisor for the score, so "12 / 60" reads as
    ''' net points over the round's tick count.
    ''' </summary>
    Dim TempsMi As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim TapToucSYVEBEX1 As ListViewItem
    Dim TapToucSYVEBEX2 As ListViewItem

    Private Sub TapTouchSYVEBEX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This local shadows the field i, so the numbering loop here leaves the shared row index
        ' untouched.
        Dim i As Integer
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\TapTouch1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\TapTouch2.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\TapTouch3.txt", "|")

        ' Renumbers the first column by position. Under late binding, `i + 1.ToString` adds
        ' numerically, so row 0 gets "1". After the loop i equals Count, so with 4 rows Colonne1
        ' gets "5", the Id the next added row will take.
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString
        Next
        Colonne1.Text = i + 1.ToString

        ' The insertion order fixes SelectedIndex 0 to 5, which Niveau_SelectedIndexChanged and
        ' EspaceSaisir1_TextChanged test against. Inserting or reordering entries shifts every
        ' level.
        Niveau.Items.Add("0-Lettres minuscules")
        Niveau.Items.Add("1-Lettres mixtes")
        Niveau.Items.Add("2-Chiffres")
        Niveau.Items.Add("3-Accents")
        Niveau.Items.Add("4-Mots à deux lettres")
        Niveau.Items.Add("5-Mise en forme")

    End Sub
    ''' <summary>
    ''' Loads each line of the file as one ListView1 row: the first bar-separated field becomes the
    ''' item text and the rest become its subitems. A line "1|a|A|4|é" yields Id 1 and targets for
    ''' levels 0 to 3 in columns 1 to 4. Returns True only when the read ends without an exception,
    ''' and the caller ignores the result.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEXGes\ENTREPRISE\InformationUrgence.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryArray() As String
        Dim aryHolder As New System.Collections.ArrayList
        Dim fReturn As Boolean = False
        Dim lvl As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim sReadline As String

        Try
            sReadline = ""
            ' An empty path falls back to the field path. The default parameter value applies only
            ' when the argument is omitted, which the Load calls never do.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The passed separator is overwritten, so splitting always uses the bar.
            sSeperator = "|"
            ' Opening a missing file throws here, before the Exists test, and the Catch leaves
            ' fReturn False with no rows added.
            fileReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                'Open the file in a stream reader.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both ends the loop and skips the
                ' add. An empty line still yields one empty-text row, because Split returns one
                ' element.
                Do
                    sReadline = fileReader.ReadLine()
                    If sReadline Is Nothing = False Then
                        aryArray = sReadline.Split(sSeperator)
                        lvl = New ListViewItem(aryArray)
                        ListView1.Items.Add(lvl)
                    End If
                Loop While (sReadline Is Nothing = False)
                fileReader.Close()
            End If

            fReturn = True

        Catch ex As Exception

        End Try

        Return fReturn
    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, filling ListView2, whose rows feed level 4: column 1 is
    ''' the first letter, column 2 the second letter and column 3 the word shown.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\OptionEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryArray() As String
        Dim aryHolder As New System.Collections.ArrayList
        Dim fReturn As Boolean = False
        Dim lvl As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim sReadline As String
        Try
            sReadline = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            fileReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                'Open the file in a stream reader.
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sReadline = fileReader.ReadLine()
                    If sReadline Is Nothing = False Then
                        aryArray = sReadline.Split(sSeperator)
                        lvl = New ListViewItem(aryArray)
                        ListView2.Items.Add(lvl)
                    End If
                Loop While (sReadline Is Nothing = False)
                fileReader.Close()
            End If

            fReturn = True

        Catch ex As Exception

        End Try

        Return fReturn
    End Function
    ''' <summary>
    ''' Same reading steps again for ListView3, whose rows feed level 5: column 1 is the text placed
    ''' in MiseEnForme for formatting and column 2 the text shown in Afficher.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\OptionEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryArray() As String
        Dim aryHolder As New System.Collections.ArrayList
        Dim fReturn As Boolean = False
        Dim lvl As ListViewItem
        Dim fileReader As System.IO.StreamReader
        Dim sReadline As String
        Try
            sReadline = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            fileReader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                'Open the file in a stream reader.
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    sReadline = fileReader.ReadLine()
                    If sReadline Is Nothing = False Then
                        aryArray = sReadline.Split(sSeperator)
                        lvl = New ListViewItem(aryArray)
                        ListView3.Items.Add(lvl)
                    End If
                Loop While (sReadline Is Nothing = False)
                fileReader.Close()
            End If

            fReturn = True

        Catch ex As Exception

        End Try

        Return fReturn

    End Function
    ''' <summary>
    ''' Copies the clicked row into the edit fields and disables BtnAdd until Save, Delete or Modify
    ''' re-enables it. The row needs at least four columns, or the SubItems indexing throws.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then
            Dim litem As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = litem.Text
            MotASaisir.Text = litem.SubItems(1).Text
            EspaceSaisir1.Text = litem.SubItems(2).Text
            Niveau.Text = litem.SubItems(3).Text
        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only a Yes answer ends the application; No returns to the form unchanged.
        Dim result As DialogResult = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then

            Application.Exit()

        End If
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim i As Integer
        ' With n rows this leaves Colonne1 at n, the text given to the new item below. The
        ' renumbering after the add replaces that text with the item's position.
        For i = 0 To ListView1.Items.Count - 1
            Colonne1.Text = i + 1.ToString
        Next
        If ListView1.Items.Count = 0 Then
            Dim item = ListView1.Items.Add(Colonne1.Text)
            ' The typed word fills all four target columns, giving the five-column layout that
            ' Fill_TreeView reads and the level handlers index up to SubItems(4).
            item.SubItems.Add(MotASaisir.Text)
            item.SubItems.Add(MotASaisir.Text)
            item.SubItems.Add(MotASaisir.Text)
            item.SubItems.Add(MotASaisir.Text)
            item = Nothing
        Else
            Dim item = ListView1.Items.Add(Colonne1.Text)
            item.SubItems.Add(MotASaisir.Text)
            item.SubItems.Add(MotASaisir.Text)
            item.SubItems.Add(MotASaisir.Text)
            item.SubItems.Add(MotASaisir.Text)
            item = Nothing
        End If
        ' After renumbering, i equals the new Count, so Colonne1 proposes Count + 1 as the next
        ' Id. For example, 3 rows become 4 and Colonne1 shows "5".
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString
        Next
        Colonne1.Text = i + 1.ToString
        MotASaisir.Text = ""
        EspaceSaisir1.Text = ""
        Niveau.Text = ""
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True
        ' Opening the writer truncates textfile1 before any row is written.
        Dim writer As New System.IO.StreamWriter(textfile1)

        For Each eachItem As ListViewItem In ListView1.Items
            ' Overwrites the file with one row per line in the bar-separated layout that
            ' Fill_TreeView reads: Id, then the target of levels 0 to 3 (a new line is a target at each).
            writer.WriteLine(String.Join("|", eachItem.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text)))

        Next

        writer.Close()

    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        ' Only the first selected row is removed. The remaining Ids keep a gap until the next Add
        ' or Modify renumbers them.
        If ListView1.SelectedItems.Count > 0 Then
            Dim litem As ListViewItem = ListView1.SelectedItems(0)
            litem.Remove()
        End If
    End Sub


    ''' <summary>
    ''' Writes the edit fields back into the selected row's first four columns; column 4 keeps its
    ''' old text.
    ''' </summary>
    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        Dim i As Integer
        If ListView1.SelectedItems.Count > 0 Then
            Dim litem As ListViewItem = ListView1.SelectedItems(0)
            litem.Text = Colonne1.Text
            litem.SubItems(1).Text = MotASaisir.Text
            litem.SubItems(2).Text = EspaceSaisir1.Text
            litem.SubItems(3).Text = Niveau.Text
        End If
        ' This pass overwrites the Id just copied from Colonne1, so each row's Id again equals its
        ' position plus one, whatever was typed.
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString
        Next
        Colonne1.Text = i + 1.ToString
        MotASaisir.Text = ""
        EspaceSaisir1.Text = ""
        Niveau.Text = ""
    End Sub

    Private Sub BtnPolice_Click(sender As Object, e As EventArgs) Handles BtnPolice.Click
        ' The dialog's result isn't checked, so its Font is applied whichever button closed it.
        ' After Cancel, that is the font it held before.
        FontDialog1.ShowDialog()
        MiseEnForme.SelectionFont = FontDialog1.Font
    End Sub

    Private Sub BtnCouleur_Click(sender As Object, e As EventArgs) Handles BtnCouleur.Click

        ' As with the font, the colour is applied without checking which button closed the dialog.
        ColorDialog1.ShowDialog()
        MiseEnForme.SelectionColor = ColorDialog1.Color

    End Sub

    Private Sub Niveau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Niveau.SelectedIndexChanged
        ' Every level change starts a fresh round: the counters go back to 0, feedback is cleared
        ' and TempsMi is reset to 60 before the timer restarts.
        Score.Text = 0
        ScoreRealise.Text = 0
        ScoreTotal.Text = 0
        Observation.Text = ""
        Afficher.Text = ""
        MiseEnForme.Text = ""
        EspaceSaisir1.Enabled = True
        TempsMi = 60

        If (Niveau.SelectedIndex = 0) Then
            MiseEnForme.Enabled = False
            MiseEnForme.Text = ""
            EspaceSaisir1.Focus()
            item1 = ListView1.Items.Item(i)
            Timer1.Start()
            Chrono.Text = TempsMi
            Randomize()
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so Int gives a row from 0 to y - 1. With y = 10 and
            ' Rnd = 0.57, the row is 5. An empty list gives 0, and Item(0) throws.
            i = Int(y * Rnd() + 0)
            ' Levels 0 to 3 draw from ListView1 and read column SelectedIndex + 1, so level 0
            ' shows column 1 and level 3 shows column 4.
            MotASaisir.Text = ListView1.Items.Item(i).SubItems(1).Text
            BtnCouleur.Visible = False
            BtnPolice.Visible = False
            BtnSuivant.Visible = False

        End If

        If (Niveau.SelectedIndex = 1) Then
            MiseEnForme.Enabled = False
            MiseEnForme.Text = ""
            EspaceSaisir1.Focus()
            Timer1.Start()
            Chrono.Text = TempsMi
            Randomize()
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            MotASaisir.Text = ListView1.Items.Item(i).SubItems(2).Text
            BtnCouleur.Visible = False
            BtnPolice.Visible = False
            BtnSuivant.Visible = False

        End If
        If (Niveau.SelectedIndex = 2) Then
            MiseEnForme.Enabled = False
            MiseEnForme.Text = ""
            EspaceSaisir1.Focus()
            Timer1.Start()
            Chrono.Text = TempsMi
            Randomize()
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            MotASaisir.Text = ListView1.Items.Item(i).SubItems(3).Text
            BtnCouleur.Visible = False
            BtnPolice.Visible = False
            BtnSuivant.Visible = False

        End If
        If (Niveau.SelectedIndex = 3) Then
            MiseEnForme.Enabled = False
            MiseEnForme.Text = ""
            EspaceSaisir1.Focus()
            Timer1.Start()
            Chrono.Text = TempsMi
            Randomize()
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)
            MotASaisir.Text = ListView1.Items.Item(i).SubItems(4).Text
            BtnCouleur.Visible = False
            BtnPolice.Visible = False
            BtnSuivant.Visible = False

        End If
        ' Level 4 types into Lettre1 and Lettre2 instead of EspaceSaisir1. The row i chosen here
        ' is the row those handlers check their letters against.
        If (Niveau.SelectedIndex = 4) Then
            MiseEnForme.Enabled = False
            MiseEnForme.Text = ""
            Lettre1.Text = ""
            Lettre2.Text = ""
            Lettre1.Focus()
            Timer1.Start()
            Chrono.Text = TempsMi
            Randomize()
            y = ListView2.Items.Count
            i = Int(y * Rnd() + 0)
            MotASaisir.Text = ListView2.Items.Item(i).SubItems(3).Text
            BtnCouleur.Visible = False
            BtnPolice.Visible = False
            BtnSuivant.Visible = False

        End If
        ' Level 5 is a formatting exercise. The target instruction goes to Afficher and the text
        ' to format goes into MiseEnForme, and the font, colour and BtnSuivant buttons become
        ' visible.
        If (Niveau.SelectedIndex = 5) Then

            MotASaisir.Text = ""
            MiseEnForme.Enabled = True
            MiseEnForme.ReadOnly = False
            MiseEnForme.Focus()
            Timer1.Start()
            Chrono.Text = TempsMi
            Randomize()
            y = ListView3.Items.Count
            i = Int(y * Rnd() + 0)
            Afficher.Text = ListView3.Items.Item(i).SubItems(2).Text
            MiseEnForme.Text = ListView3.Items.Item(i).SubItems(1).Text
            BtnCouleur.Visible = True
            BtnPolice.Visible = True
            BtnSuivant.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Draws another formatting row and restarts the countdown at TempsMi, but keeps the current
    ''' scores.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As Object, e As EventArgs) Handles BtnSuivant.Click
        MiseEnForme.Focus()
        Timer1.Start()
        Chrono.Text = TempsMi
        Randomize()
        y = ListView3.Items.Count
        i = Int(y * Rnd() + 0)
        Afficher.Text = ListView3.Items.Item(i).SubItems(2).Text
        MiseEnForme.Text = ListView3.Items.Item(i).SubItems(1).Text

    End Sub

    '----------------Niveau.SelectedIndex = 0
    Private Sub EspaceSaisir1_TextChanged(sender As Object, e As EventArgs) Handles EspaceSaisir1.TextChanged

        ' Afficher echoes the typed text before the empty check, so clearing the box below also
        ' blanks the echo.
        Afficher.Text = EspaceSaisir1.Text
        ' Clearing the box after each answer raises this event again with empty text; this exit
        ' keeps that call from being scored.
        If EspaceSaisir1.Text = "" Then Exit Sub

        If (Niveau.SelectedIndex = 0) Then

            ' The whole text is compared on every change, so each keystroke is judged at once. A
            ' one-character target matches with a single key, while a longer one is judged after
            ' its first key.
            If (EspaceSaisir1.Text = MotASaisir.Text) Then

                EspaceSaisir1.Text = ""
                ' Late binding turns "+= 1" on the label text into numeric addition and back to a
                ' string, so "3" becomes "4".
                ScoreTotal.Text += 1
                ScoreRealise.Text += 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(1).Text

            Else

                EspaceSaisir1.Text = ""
                Dim j As Integer
                For j = 1 To 3

                    Beep()

                Next

                ScoreTotal.Text += 1
                ' Misses subtract, so ScoreRealise can go below zero ("0" becomes "-1"), while
                ' ScoreTotal counts every attempt.
                ScoreRealise.Text -= 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(1).Text

            End If

        End If
        '----------------Niveau.SelectedIndex = 1
        If (Niveau.SelectedIndex = 1) Then

            ' Same scoring as level 0, checking against column 2 of ListView1.
            If (EspaceSaisir1.Text = MotASaisir.Text) Then

                EspaceSaisir1.Text = ""
                ScoreTotal.Text += 1
                ScoreRealise.Text += 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(2).Text

            Else

                EspaceSaisir1.Text = ""
                Dim j As Integer
                For j = 1 To 3

                    Beep()

                Next

                ScoreTotal.Text += 1
                ScoreRealise.Text -= 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(2).Text

            End If

        End If
        '---------Niveau.SelectedIndex = 2
        If (Niveau.SelectedIndex = 2) Then

            ' Same scoring, checking against column 3.
            If (EspaceSaisir1.Text = MotASaisir.Text) Then

                EspaceSaisir1.Text = ""
                ScoreTotal.Text += 1
                ScoreRealise.Text += 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(3).Text

            Else

                EspaceSaisir1.Text = ""
                Dim j As Integer
                For j = 1 To 3

                    Beep()

                Next

                ScoreTotal.Text += 1
                ScoreRealise.Text -= 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(3).Text

            End If

        End If
        '----------Niveau.SelectedIndex = 3
        If (Niveau.SelectedIndex = 3) Then

            ' Same scoring, checking against column 4.
            If (EspaceSaisir1.Text = MotASaisir.Text) Then

                EspaceSaisir1.Text = ""
                ScoreTotal.Text += 1
                ScoreRealise.Text += 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(4).Text

            Else

                EspaceSaisir1.Text = ""
                Dim j As Integer
                For j = 1 To 3

                    Beep()

                Next

                ScoreTotal.Text += 1
                ScoreRealise.Text -= 1
                Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

                Randomize()
                y = ListView1.Items.Count
                i = Int(y * Rnd() + 0)
                MotASaisir.Text = ListView1.Items.Item(i).SubItems(4).Text

            End If

        End If
        '----------Niveau.SelectedIndex = 4
        If (Niveau.SelectedIndex = 4) Then

            ' At level 4, a change here only unlocks MiseEnForme for editing; nothing is scored.
            MiseEnForme.Enabled = True
            MiseEnForme.ReadOnly = False


        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Chrono holds the remaining ticks as text. Subtracting converts it to a number and back,
        ' and the round ends when it reaches 0.
        Chrono.Text -= 1
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            EspaceSaisir1.Enabled = False

            ' The grade is the net score scaled to 10 against TempsMi: 42 net points give 42 / 60
            ' * 10 = 7, the second message. A result of exactly 5 or 8, or above 10, matches no
            ' branch, and Observation stays empty as the level change left it.
            If (Val(ScoreRealise.Text) / TempsMi) * 10 < 5 Then
                Observation.Text = "Reprends encore ce niveau pour mieux t'améliorer"
            End If
            If (Val(ScoreRealise.Text) / TempsMi) * 10 > 5 And (Val(ScoreRealise.Text) / TempsMi) * 10 < 8 Then
                Observation.Text = "C'est bien mais reprends encore ce niveau pour mieux t'améliorer"
            End If
            If (Val(ScoreRealise.Text) / TempsMi) * 10 > 8 And (Val(ScoreRealise.Text) / TempsMi) * 10 < 10 Then
                Observation.Text = "C'est très bien mais reprends encore ce niveau pour mieux t'améliorer"
            End If
            ' Equality holds only when the net score equals TempsMi, which is 60 points in the
            ' default round.
            If (Val(ScoreRealise.Text) / TempsMi) * 10 = 10 Then
                Observation.Text = "Parfait mais Reprends encore ce niveau régulièrement pour ne pas baisser"
            End If

        End If

    End Sub

    Private Sub Lettre1_TextChanged(sender As Object, e As EventArgs) Handles Lettre1.TextChanged

        ' Every change in Lettre1 restarts the second letter and moves focus to Lettre2. Clearing
        ' Lettre2 raises its own handler, which exits on empty text.
        Lettre2.Text = ""
        Lettre2.Focus()
        ' Clearing Lettre1 (below on a miss, and at a new round or level) raises this event again
        ' with empty text; this exit keeps that call from being scored.
        If Lettre1.Text = "" Then Exit Sub

        ' Reads the expected first letter from row i, the row chosen at level 4 or by
        ' Lettre_TextChanged.
        TamponLettre1.Text = ListView2.Items.Item(i).SubItems(1).Text

        If Lettre1.Text = TamponLettre1.Text Then
            Afficher.Text = Lettre1.Text

            ScoreTotal.Text += 1
            ScoreRealise.Text += 1
            Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

        ElseIf Lettre1.Text <> TamponLettre1.Text Then

            Dim j As Integer
            For j = 1 To 3

                Beep()

            Next

            ' A miss still counts in ScoreTotal and takes a point from ScoreRealise.
            ScoreTotal.Text += 1
            ScoreRealise.Text -= 1
            Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

            Afficher.Text = ""
            ' Clearing Lettre1 re-enters this handler, which moves focus to Lettre2 before
            ' exiting; the Focus call below then puts the cursor back on Lettre1. Clearing Lettre
            ' doesn't start a round, because its handler listens to GotFocus, not to text changes.
            Lettre1.Text = ""
            Lettre.Text = ""
            Lettre1.Focus()

        End If


    End Sub

    Private Sub Lettre2_TextChanged(sender As Object, e As EventArgs) Handles Lettre2.TextChanged
        ' Clearing Lettre2 (below on a miss, and in Lettre1_TextChanged) raises this event with
        ' empty text; this exit keeps that call from being scored.
        If Lettre2.Text = "" Then Exit Sub
        ' The expected second letter is column 2 of the same row i.
        TamponLettre2.Text = ListView2.Items.Item(i).SubItems(2).Text
        If Lettre2.Text = TamponLettre2.Text Then

            Afficher.Text = Lettre1.Text & Lettre2.Text

            ScoreTotal.Text += 1
            ScoreRealise.Text += 1
            Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

        ElseIf Lettre2.Text = TamponLettre2.Text & " " Then

            ' A correct second letter followed by a space scores again and moves focus to Lettre,
            ' whose GotFocus handler draws the next word. If the row's letters are l and e, typing
            ' "l", "e", then a space earns 3 points in one round.
            Lettre.Focus()

            ScoreTotal.Text += 1
            ScoreRealise.Text += 1
            Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

        ElseIf Lettre2.Text <> TamponLettre2.Text Then

            ' A miss keeps only the first letter in the echo and clears Lettre2 for another try at
            ' the second letter. The cleared box re-enters this handler and exits on empty text.
            Afficher.Text = Lettre1.Text

            Dim j As Integer
            For j = 1 To 3

                Beep()

            Next

            ScoreTotal.Text += 1
            ScoreRealise.Text -= 1
            Score.Text = Val(ScoreRealise.Text) & " / " & TempsMi

            Lettre2.Text = ""
            Lettre2.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Runs when Lettre gets focus, not on a text change, and starts a new two-letter round.
    ''' Clearing Lettre1 also clears Lettre2 through its handler, then a new row i is drawn and its
    ''' word shown.
    ''' </summary>
    Private Sub Lettre_TextChanged(sender As Object, e As EventArgs) Handles Lettre.GotFocus

        Lettre.Text = ""
        Lettre1.Text = ""

        Randomize()
        y = ListView2.Items.Count
        i = Int(y * Rnd() + 0)
        MotASaisir.Text = ListView2.Items.Item(i).SubItems(3).Text
        ' Focus returns to Lettre1, so the next space in Lettre2 can move focus to Lettre again
        ' and raise GotFocus once more.
        Lettre1.Focus()

    End Sub


End Class

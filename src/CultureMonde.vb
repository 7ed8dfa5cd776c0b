' A quiz form with three question sets, each read at load time from its own pipe-delimited text
' file into a hidden list view, one row per line, with the first field as the question and the
' second as the answer. Picking a theme in Lecons, or clicking BtnSuivant, draws a random row from
' the matching list view, shows its first field in Enonce and restarts a countdown from 15 in
' Chrono, which Timer1 drives. The drawn row index stays in the shared field i, and
' BtnReponse_Click reads the answer from that same row. For the true/false set, the answer is
' copied into the hidden Tampon1 at draw time and compared with the ComboReponse choice. The
' answer shown therefore belongs to the current question only when a draw has come before the
' reveal.
Imports System
Imports System.IO
Imports System.collections

Public Class CultureMonde
    ''' <summary>
    ''' These three paths are only fallbacks, used when a loader receives an empty path; Load passes
    ''' the same paths explicitly.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Culture\PaysEtSuperficie.txt"
    Dim textfile2 As String = "C:\SYVEBEX\Questionnaire\Culture\PaysAfrique.txt"
    Dim textfile3 As String = "C:\SYVEBEX\Questionnaire\Culture\VraiFaux.txt"
    ''' <summary>
    ''' i is the row index of the current question, written by every draw and read by
    ''' BtnReponse_Click; y is the row count used for that draw.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    ''' <summary>
    ''' Shared scratch reference, reassigned by the loaders and by the handlers whenever they need a
    ''' row.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String
    ''' <summary>
    ''' Everything but Lecons starts hidden, so nothing can be answered before a theme is chosen.
    ''' </summary>
    Private Sub CultureMonde_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        ListView2.Visible = False
        ListView3.Visible = False
        Tampon1.Visible = False
        Consignes.Visible = False
        Enonce.Visible = False
        Reponse.Visible = False
        ComboReponse.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        N0 = "Thèmes"
        N1 = "Pays du monde et leur superficie"
        N2 = "Pays d'Afrique"
        N3 = "Cultivons-nous"
        Lecons.Items.AddRange(New Object() {N0, N1, N2, N3})
        ' Index 0 is the "Thèmes" placeholder, and the handlers act only on 1 to 3. This selection
        ' fires the change handler before the files are loaded, and that handler only hides the
        ' result labels and stops the timer.
        Lecons.SelectedIndex = 0
        Me.Text = My.Application.Info.AssemblyName
        ' The loaders' Boolean results are ignored; a file that fails to load leaves its list view
        ' empty, and the handlers then show "Rubrique pas encore disponible" instead of drawing.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Culture\PaysEtSuperficie.txt", "|")
        Fill_TreeView2("C:\SYVEBEX\Questionnaire\Culture\PaysAfrique.txt", "|")
        Fill_TreeView3("C:\SYVEBEX\Questionnaire\Culture\VraiFaux.txt", "|")
    End Sub
    ''' <summary>
    ''' Each line of the file becomes one ListViewItem: the first field is the item's Text (the
    ''' question) and the second is SubItems(1) (the answer). Returns True once reading finishes;
    ''' any exception, such as the StreamReader constructor throwing for a missing file, is
    ''' swallowed and yields False with ListView1 left as filled so far.
    ''' </summary>
    Private Function Fill_TreeView1(Optional sPath As String = "C:\SYVEBEX\Questionnaire\Culture\PaysEtSuperficie.txt", Optional sSeperator As String = "|") As Boolean
        Dim sFile As String = ""
        Dim sFileContent As ArrayList = New ArrayList()
        Dim FsStringValue As StreamReader
        Dim result As Boolean = False
        Try
            sFile = ""
            If (Len(sPath) = 0) Then
                sPath = textfile1
            End If

            ' The separator argument is overwritten here, so every line is split on "|" whatever
            ' the caller passes.
            sSeperator = "|"

            FsStringValue = New System.IO.StreamReader(sPath)
            If (File.Exists(sPath)) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sFile = FsStringValue.ReadLine
                    If (sFile IsNot Nothing) Then
                        ' A line such as "A|B" gives Text "A" and SubItems(1) "B"; each line needs
                        ' at least one "|" because the handlers read SubItems(1) of the drawn row.
                        Dim strsplit() As String = sFile.Split(sSeperator)
                        item1 = New ListViewItem(strsplit)
                        ListView1.Items.Add(item1)
                    End If
                Loop While (sFile IsNot Nothing)

                FsStringValue.Close()
            End If

            result = True
        Catch ex As Exception
        End Try

        Return (result)
    End Function
    ''' <summary>
    ''' Same loading steps as Fill_TreeView1, filling ListView2 from the African countries file.
    ''' </summary>
    Private Function Fill_TreeView2(Optional sPath As String = "C:\SYVEBEX\Questionnaire\Culture\PaysAfrique.txt", Optional sSeperator As String = "|") As Boolean
        Dim sFile As String = ""
        Dim sFileContent As ArrayList = New ArrayList()
        Dim FsStringValue As StreamReader
        Dim result As Boolean = False
        Try
            sFile = ""
            If (Len(sPath) = 0) Then
                sPath = textfile2
            End If

            sSeperator = "|"

            FsStringValue = New System.IO.StreamReader(sPath)
            If (File.Exists(sPath)) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sFile = FsStringValue.ReadLine
                    If (sFile IsNot Nothing) Then
                        Dim strsplit() As String = sFile.Split(sSeperator)
                        item1 = New ListViewItem(strsplit)
                        ListView2.Items.Add(item1)
                    End If
                Loop While (sFile IsNot Nothing)

                FsStringValue.Close()
            End If

            result = True
        Catch ex As Exception
        End Try

        Return (result)
    End Function
    ''' <summary>
    ''' Same loading steps as Fill_TreeView1, filling ListView3; here the second field is the
    ''' expected "Vrai" or "Faux" text that ComboReponse is compared with.
    ''' </summary>
    Private Function Fill_TreeView3(Optional sPath As String = "C:\SYVEBEX\Questionnaire\Culture\VraiFaux.txt", Optional sSeperator As String = "|") As Boolean
        Dim sFile As String = ""
        Dim sFileContent As ArrayList = New ArrayList()
        Dim FsStringValue As StreamReader
        Dim result As Boolean = False
        Try
            sFile = ""
            If (Len(sPath) = 0) Then
                sPath = textfile3
            End If

            sSeperator = "|"

            FsStringValue = New System.IO.StreamReader(sPath)
            If (File.Exists(sPath)) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sFile = FsStringValue.ReadLine
                    If (sFile IsNot Nothing) Then
                        Dim strsplit() As String = sFile.Split(sSeperator)
                        item1 = New ListViewItem(strsplit)
                        ListView3.Items.Add(item1)
                    End If
                Loop While (sFile IsNot Nothing)

                FsStringValue.Close()
            End If

            result = True
        Catch ex As Exception
        End Try

        Return (result)
    End Function
    ''' <summary>
    ''' Each selection clears the previous result markers, then for themes 1 to 3 sets up the
    ''' question labels and draws a first question.
    ''' </summary>
    Private Sub Lecons_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lecons.SelectedIndexChanged
        If Lecons.SelectedIndex = 0 Then Timer1.Stop()
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        If Lecons.SelectedIndex = 1 Then
            Timer1.Start()
            ' Chrono holds the remaining count as text; Timer1_Tick decrements it from this value.
            Chrono.Text = "15"
            ComboReponse.Visible = False
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Consignes.Visible = True
            Consignes.Text = "Quelle est la superficie du pays :"
            Randomize()
            ' With an empty list only the message appears; the countdown still runs and i keeps
            ' its earlier value.
            If (ListView1.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                ' Rnd returns a value in [0, 1), so y * Rnd() lies in [0, y) and Int truncates it
                ' to a valid index 0 to y-1; for example, y = 5 and Rnd() = 0.93 give 4.65, hence
                ' row 4. Randomize reseeds the generator before each draw.
                i = CInt(Int(y * Rnd() + 0.0))
                Enonce.Text = ListView1.Items(i).Text
            End If
        End If
        If Lecons.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "15"
            Consignes.Visible = True
            Consignes.Text = "Quelle est la capitale du pays :"
            ComboReponse.Visible = False
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Randomize()
            If (ListView2.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView2.Items.Count
                i = CInt(Int(y * Rnd() + 0.0))
                Enonce.Text = ListView2.Items(i).Text
            End If
        End If
        If Lecons.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "15"
            Consignes.Visible = True
            Consignes.Text = "Réponds par Vrai ou Faux"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            ComboReponse.Visible = True
            ComboReponse.Enabled = True
            ComboReponse.Text = ""
            ' Guards against adding Vrai and Faux again each time theme 3 is reselected.
            If Not ComboReponse.Items.Contains("Vrai") Then
                ComboReponse.Items.Add("Vrai")
                ComboReponse.Items.Add("Faux")
            End If
            Randomize()
            If (ListView3.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView3.Items.Count
                i = CInt(Int(y * Rnd() + 0.0))
                Enonce.Text = ListView3.Items(i).Text
                ' Tampon1 keeps the expected answer of the drawn row, so the reveal can compare
                ' against it without drawing again.
                item1 = ListView3.Items(i)
                Tampon1.Text = item1.SubItems(1).Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws another question from the currently selected theme with the same steps as the
    ''' selection handler, minus adding the combo items; at index 0 it only clears the result
    ''' markers.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As Object, e As EventArgs) Handles BtnSuivant.Click
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        If Lecons.SelectedIndex = 1 Then
            ComboReponse.Visible = False
            Consignes.Text = "Quelle est la superficie du pays :"
            Timer1.Start()
            Chrono.Text = "15"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Randomize()
            If (ListView1.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                i = CInt(Int(y * Rnd() + 0.0))
                Enonce.Text = ListView1.Items(i).Text
            End If
        End If
        If Lecons.SelectedIndex = 2 Then
            ComboReponse.Visible = False
            Timer1.Start()
            Chrono.Text = "15"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Consignes.Text = "Quelle est la capitale du pays :"
            Randomize()
            If (ListView2.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView2.Items.Count
                i = CInt(Int(y * Rnd() + 0.0))
                Enonce.Text = ListView2.Items(i).Text
            End If
        End If
        If Lecons.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "15"
            ComboReponse.Enabled = True
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            ComboReponse.Visible = True
            ComboReponse.Text = ""
            Consignes.Text = "Réponds par Vrai ou Faux"
            Randomize()
            If (ListView3.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView3.Items.Count
                i = CInt(Int(y * Rnd() + 0.0))
                Enonce.Text = ListView3.Items(i).Text
                item1 = ListView3.Items(i)
                Tampon1.Text = item1.SubItems(1).Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' For themes 1 and 2 the answer shown is SubItems(1) of row i from the last draw, and the
    ''' countdown keeps running. For theme 3 the timer stops and the combo is disabled, so the
    ''' choice is fixed before it is judged.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        If Lecons.SelectedIndex = 1 Then
            Reponse.Visible = True
            If (ListView1.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView1.Items(i)
                Reponse.Text = item1.SubItems(1).Text
            End If
        End If
        If Lecons.SelectedIndex = 2 Then
            Reponse.Visible = True
            If (ListView2.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView2.Items(i)
                Reponse.Text = item1.SubItems(1).Text
            End If
        End If
        If Lecons.SelectedIndex = 3 Then
            Timer1.Stop()
            Reponse.Text = Tampon1.Text
            ComboReponse.Enabled = False
            Reponse.Visible = True
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            If (ListView3.Items.Count = 0) Then
                MsgBox("Rubrique pas encore disponible")
            End If
            ' The two tests are complementary, so exactly one of the found and missed marker pairs
            ' ends up visible; an empty combo counts as wrong unless Tampon1 is also empty.
            If (ComboReponse.Text = Tampon1.Text) Then
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
            End If
            If (ComboReponse.Text <> Tampon1.Text) Then
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                ImageRater.Visible = True
                TexteRater.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chrono.Text -= 1 relies on implicit conversion between the label text and a number, so "15"
    ''' becomes 14 after the first tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' On reaching zero the question counts as missed: the timer stops, so this branch runs
        ' once per draw, and the combo is disabled so no answer can be chosen afterwards.
        If (Chrono.Text = 0) Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ComboReponse.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = True
        End If
    End Sub

End Class

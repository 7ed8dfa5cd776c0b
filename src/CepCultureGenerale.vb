''' <summary>
''' Runs a timed quiz on three subjects. On load, each pipe-separated file is read into its own
''' hidden list view, and the subject list starts on a placeholder entry. Choosing a subject, or
''' pressing the next button, picks a random row from that subject's list view. It shows the row's
''' first field as the question and resets a countdown that the timer lowers to zero. The answer
''' button reads the second field of that same row, using the index `i` that the last pick stored,
''' so a question must be picked before its answer is shown.
''' </summary>
Public Class CepCultureGenerale
    ''' <summary>
    ''' Fallback paths, used by the fill functions only when they are passed an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\CEP\CepHistoire.txt"
    Dim textfile2 As String = "C:\SYVEBEX\Questionnaire\CEP\CepGeographie.txt"
    Dim textfile3 As String = "C:\SYVEBEX\Questionnaire\CEP\CepEcm.txt"
    ''' <summary>
    ''' `i` holds the row index of the question now on screen, and the answer button reads it back.
    ''' `y` holds the row count used for the random pick.
    ''' </summary>
    Dim i, y As Integer

    Dim item1 As ListViewItem
    ''' <summary>
    ''' Labels for the subject list: position 0 is a placeholder, and positions 1 to 3 line up with
    ''' ListView1 to ListView3.
    ''' </summary>
    Dim N0, N1, N2, N3 As String

    Private Sub CepCultureGenerale_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the subject list stays visible until a subject is chosen.
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        ListView2.Visible = False
        ListView3.Visible = False

        N0 = "Choix"
        N1 = "Histoire"
        N2 = "Géograpgie"
        N3 = "Education Morale et Civique "


        Lecons.Items.AddRange(New Object() {N0, N1, N2, N3})
        ' Selecting index 0 fires the selection handler, but no branch there handles 0, so nothing
        ' starts.
        Lecons.SelectedIndex = 0


        Me.Text = My.Application.Info.AssemblyName
        ' The list views are filled after the subject list is set up. Nothing can be picked before
        ' this point, because a real subject must first be chosen by the user.
        Me.Fill_TreeView1("C:\SYVEBEX\Questionnaire\CEP\CepHistoire.txt", "|")
        Me.Fill_TreeView2("C:\SYVEBEX\Questionnaire\CEP\CepGeographie.txt", "|")
        Me.Fill_TreeView3("C:\SYVEBEX\Questionnaire\CEP\CepEcm.txt", "|")
    End Sub

    ''' <summary>
    ''' Each line of the file becomes one row: the text before the first `|` is the item text (the
    ''' question), and the next field is sub-item 1 (the answer). For example, "Q?|A" gives Text
    ''' "Q?" and SubItems(1) "A". The result is True once reading ends. Any exception leaves it
    ''' False and is swallowed, and the list view stays as far as it got.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CEP\CepHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryLine() As String
        Dim aryItems As New ArrayList
        Fill_TreeView1 = False
        Dim oFilled_ListViewItem As ListViewItem

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator is passed in is replaced, so `|` is the only one used.
            sSeperator = "|"

            ' Opening the reader throws if the file is absent, so a missing file ends in the Catch
            ' with an empty list view. The selection handler then reports that section as
            ' unavailable.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file, and that ends the loop after the last
                ' real line.
                Do
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        aryLine = sLine.Split(CChar(sSeperator))
                        oFilled_ListViewItem = New ListViewItem(aryLine)
                        ListView1.Items.Add(oFilled_ListViewItem)


                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If

            Fill_TreeView1 = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView1, but it fills ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CEP\CepGeographie.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryLine() As String
        Dim aryItems As New ArrayList
        Fill_TreeView2 = False
        Dim oFilled_ListViewItem As ListViewItem

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        aryLine = sLine.Split(CChar(sSeperator))
                        oFilled_ListViewItem = New ListViewItem(aryLine)
                        ListView2.Items.Add(oFilled_ListViewItem)


                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If

            Fill_TreeView2 = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same reading as Fill_TreeView1, but it fills ListView3 and falls back to textfile3.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CEP\CepEcm.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim aryLine() As String
        Dim aryItems As New ArrayList
        Fill_TreeView3 = False
        Dim oFilled_ListViewItem As ListViewItem

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        aryLine = sLine.Split(CChar(sSeperator))
                        oFilled_ListViewItem = New ListViewItem(aryLine)
                        ListView3.Items.Add(oFilled_ListViewItem)


                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If

            Fill_TreeView3 = True

        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Each subject index maps to one list view. Every branch restarts the countdown at 180, hides
    ''' the previous answer, and stores a new random row index in `i`.
    ''' </summary>
    Private Sub Lecons_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lecons.SelectedIndexChanged

        If Lecons.SelectedIndex = 1 Then

            Timer1.Start()
            Me.Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            ' Randomize reseeds Rnd from the system timer, so each run gives a different order.
            Randomize()
            ' An empty list view means its file was missing or failed to read, so no index is
            ' drawn.
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                ' Rnd returns a value in [0, 1), so Int(y * Rnd()) falls in 0 to y - 1. For
                ' example, with y = 5 and Rnd = 0.87, the result is Int(4.35) = 4, the last row.
                i = CInt(Int(y * Rnd() + 0))
                Enonce.Text = ListView1.Items.Item(i).Text
            End If
        End If

        If Lecons.SelectedIndex = 2 Then

            Timer1.Start()
            Me.Chrono.Text = "180"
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
                ' The same draw over ListView2's row count.
                i = CInt(Int(y * Rnd() + 0))
                Enonce.Text = ListView2.Items.Item(i).Text
            End If
        End If

        If Lecons.SelectedIndex = 3 Then

            Timer1.Start()
            Me.Chrono.Text = "180"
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
                ' The same draw over ListView3's row count.
                i = CInt(Int(y * Rnd() + 0))
                Enonce.Text = ListView3.Items.Item(i).Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Repeats the selection handler for the subject already chosen, drawing a new question and
    ''' resetting the countdown. The draw is independent each time, so the same row can come up
    ''' again.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As Object, e As EventArgs) Handles BtnSuivant.Click

        If Lecons.SelectedIndex = 1 Then

            Timer1.Start()
            Me.Chrono.Text = "180"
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
                ' The same random index rule as in the selection handler, and `i` is overwritten
                ' for the answer button.
                i = CInt(Int(y * Rnd() + 0))
                Enonce.Text = ListView1.Items.Item(i).Text
            End If
        End If

        If Lecons.SelectedIndex = 2 Then

            Timer1.Start()
            Me.Chrono.Text = "180"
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
                i = CInt(Int(y * Rnd() + 0))
                Enonce.Text = ListView2.Items.Item(i).Text
            End If
        End If

        If Lecons.SelectedIndex = 3 Then

            Timer1.Start()
            Me.Chrono.Text = "180"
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
                i = CInt(Int(y * Rnd() + 0))
                Enonce.Text = ListView3.Items.Item(i).Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the answer for the row last drawn. It depends on `i` having been set by a pick from
    ''' the same subject's list view.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        If Lecons.SelectedIndex = 1 Then

            Reponse.Visible = True

            If ListView1.Items.Count = 0 Then

                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView1.Items(i)
                ' SubItems(1) is the second `|` field of the file line, so every line needs at
                ' least one separator for an answer to exist.
                Reponse.Text = item1.SubItems(1).Text
            End If
        End If
        If Lecons.SelectedIndex = 2 Then

            Reponse.Visible = True

            If ListView2.Items.Count = 0 Then

                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView2.Items(i)
                ' Reads the answer from ListView2 at the index that the last Geography pick
                ' stored.
                Reponse.Text = item1.SubItems(1).Text
            End If
        End If

        If Lecons.SelectedIndex = 3 Then

            Reponse.Visible = True

            If ListView3.Items.Count = 0 Then

                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView3.Items(i)
                ' Reads the answer from ListView3 at the index that the last civic-education pick
                ' stored.
                Reponse.Text = item1.SubItems(1).Text
            End If
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The label text is converted to a number, lowered by one and written back as text. For
        ' example, "180" becomes "179" on the first tick.
        Chrono.Text -= 1
        ' The countdown stops at zero and stays there until a pick restarts it at "180".
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub
End Class

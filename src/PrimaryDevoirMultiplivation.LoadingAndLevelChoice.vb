' Loads pipe-separated text files into list views, one row per line, and builds a multiplication
' question when a level is picked in NiveauFait. Fill_TreeView10 to Fill_TreeView16 each fill one
' list view. The level handler depends on rows already being present in ListView4, ListView5 to
' ListView12 and ListView16. It draws two random operands, picks one random row from each list,
' and joins template fields with the operands into the OperationFait prompt. The chosen rows go
' into form members such as PrimaryQuestionMultiplication and Nom, and the index fields i to u
' hold the drawn row numbers.
Partial Public Class PrimaryDevoirMultiplivation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nombre1 and Nombre2 hold the two operands as text. The level handler writes them and then
    ''' splices them into the prompt.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Index 0, 1 or 2 selects the level. The handler disables this box once a question has been
    ''' set up, so the level stays fixed for that question.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the prompt built from the chosen template rows and the two operands.
    ''' </summary>
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Row 0, field 2 of this list gives Chrono its starting text at every level, so it needs at
    ''' least one row with three fields.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Field 0 of a random row from this list opens the level 1 and level 2 prompts.
    ''' </summary>
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Reads a text file into ListView10 and returns whether the read finished. Each line becomes
    ''' one row, with fields split on the pipe character. An empty sPath falls back to textfile10,
    ''' and an omitted one uses the fixed default path. Rows are appended without clearing the list,
    ''' so a second call doubles every row.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bIsSuccess As Boolean = False
        Try
            Dim sData As String = ""
            Dim aItems() As String
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            ' Opening the reader throws if the file can't be found or opened. The Catch below
            ' swallows that, and the function returns False with the list unchanged.
            Dim f As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ' Details view with grid lines and full-row selection shows each field in its own
                ' column.
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at end of file, which ends the loop. An empty line
                    ' is not Nothing, so it still adds a row whose only field is empty.
                    sData = f.ReadLine()
                    If Not sData Is Nothing Then
                        aItems = sData.Split(CChar(sSeperator))
                        ' The first field becomes the item text, SubItems(0), and the remaining
                        ' fields follow in order. For the line "a|b|c", SubItems(0) is "a",
                        ' SubItems(1) is "b" and SubItems(2) is "c".
                        Dim item As New ListViewItem(aItems)

                        ListView10.Items.Add(item)
                    End If
                Loop While Not sData Is Nothing
                f.Close()
            End If
            ' Reached only when the whole file has been read. An exception partway through keeps
            ' the rows already added but returns False.
            bIsSuccess = True
        Catch ex As Exception

        End Try
        Return bIsSuccess
    End Function


    ''' <summary>
    ''' Loads the same way as Fill_TreeView10, but into ListView11, with textfile11 as the fallback
    ''' for an empty path. The level handler reads a random row from this list, so if this load
    ''' fails and leaves the list empty, that handler throws.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bIsSuccess As Boolean = False
        Try
            Dim sData As String = ""
            Dim aItems() As String
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            ' Every Fill_TreeView function has the same default path, so calls made without a path
            ' fill their lists with identical rows.
            Dim f As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    sData = f.ReadLine()
                    If Not sData Is Nothing Then
                        ' A line with no pipe splits into a one-element array, so its row has only
                        ' the item text.
                        aItems = sData.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(aItems)

                        ListView11.Items.Add(item)
                    End If
                Loop While Not sData Is Nothing
                f.Close()
            End If
            bIsSuccess = True
        Catch ex As Exception

        End Try
        Return bIsSuccess
    End Function


    ''' <summary>
    ''' Loads into ListView12, with textfile12 as the fallback for an empty path. The level handler
    ''' reads one random row of this list into QuestionDivisionN3.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bIsSuccess As Boolean = False
        Try
            Dim sData As String = ""
            Dim aItems() As String
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            Dim f As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    sData = f.ReadLine()
                    If Not sData Is Nothing Then
                        aItems = sData.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(aItems)

                        ListView12.Items.Add(item)
                    End If
                Loop While Not sData Is Nothing
                f.Close()
            End If
            bIsSuccess = True
        Catch ex As Exception

        End Try
        Return bIsSuccess
    End Function

    ''' <summary>
    ''' Loads into ListView13, with textfile13 as the fallback for an empty path. The level handler
    ''' computes index o for this list but reads no row from it.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bIsSuccess As Boolean = False
        Try
            Dim sData As String = ""
            Dim aItems() As String
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            Dim f As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    sData = f.ReadLine()
                    If Not sData Is Nothing Then
                        aItems = sData.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(aItems)

                        ListView13.Items.Add(item)
                    End If
                Loop While Not sData Is Nothing
                f.Close()
            End If
            bIsSuccess = True
        Catch ex As Exception

        End Try
        Return bIsSuccess
    End Function

    ''' <summary>
    ''' Loads into ListView14, with textfile14 as the fallback for an empty path. The level handler
    ''' computes index q for this list but reads no row from it.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bIsSuccess As Boolean = False
        Try
            Dim sData As String = ""
            Dim aItems() As String
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            Dim f As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    sData = f.ReadLine()
                    If Not sData Is Nothing Then
                        aItems = sData.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(aItems)

                        ListView14.Items.Add(item)
                    End If
                Loop While Not sData Is Nothing
                f.Close()
            End If
            bIsSuccess = True
        Catch ex As Exception

        End Try
        Return bIsSuccess
    End Function

    ''' <summary>
    ''' Loads into ListView15, with textfile15 as the fallback for an empty path. The level handler
    ''' computes index r for this list but reads no row from it.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bIsSuccess As Boolean = False
        Try
            Dim sData As String = ""
            Dim aItems() As String
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            Dim f As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    sData = f.ReadLine()
                    If Not sData Is Nothing Then
                        aItems = sData.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(aItems)

                        ListView15.Items.Add(item)
                    End If
                Loop While Not sData Is Nothing
                f.Close()
            End If
            bIsSuccess = True
        Catch ex As Exception

        End Try
        Return bIsSuccess
    End Function


    ''' <summary>
    ''' Loads into ListView16, with textfile16 as the fallback for an empty path. The level handler
    ''' takes field 0 of one random row from this list to open the level 1 and level 2 prompts.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aList As New ArrayList
        Dim bIsSuccess As Boolean = False
        Try
            Dim sData As String = ""
            Dim aItems() As String
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            Dim f As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    sData = f.ReadLine()
                    If Not sData Is Nothing Then
                        aItems = sData.Split(CChar(sSeperator))
                        Dim item As New ListViewItem(aItems)

                        ListView16.Items.Add(item)
                    End If
                Loop While Not sData Is Nothing
                f.Close()
            End If
            bIsSuccess = True
        Catch ex As Exception

        End Try
        Return bIsSuccess
    End Function


    ''' <summary>
    ''' Form-level row indices, one per list: i for ListView5, y for 6, z for 7, k for 8, x for 9, p
    ''' for 10, m for 11, n for 12, o for 13, q for 14, r for 15 and u for 16. Each level choice
    ''' overwrites all of them.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer


    ''' <summary>
    ''' For index 0, 1 or 2, this starts Timer1, sets Chrono, draws operands, picks one random row
    ''' per list, builds the prompt and resets the answer controls. The three Ifs all test the same
    ''' index, so at most one of them runs. Any other index, including -1 when nothing is selected,
    ''' does nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If Me.NiveauFait.SelectedIndex = 0 Then
            ' The timer starts before any list is read. If a read below throws, the timer is
            ' already running and the controls keep their previous state.
            Timer1.Start()
            ' Throws if ListView4 is empty or if its first row has fewer than three fields.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Const minNumber As Integer = 0
            ' Randomize with no argument reseeds Rnd from the system timer on each level choice.
            Randomize()
            ' Rnd() + 0 is still in [0, 1), so each operand here is 0 to 9. For example, Rnd() =
            ' 0.73 gives 7.
            Nombre1.Text = Int(10 * (Rnd() + minNumber))
            Nombre2.Text = Int(10 * (Rnd() + minNumber))

            ' Each index read below starts at its list's Count and is then scaled by Rnd(), which
            ' returns a value in [0, 1). With 5 rows, Int(5 * Rnd()) gives 0 to 4; with 1 row it is
            ' always 0.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            ' o, q and r start at Count - 1, so after scaling they range from 0 to Count - 2. With
            ' 3 rows, Int(2 * Rnd()) gives 0 or 1.
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * (Rnd() + minNumber))
            y = Int(y * (Rnd() + minNumber))
            z = Int(z * (Rnd() + minNumber))
            k = Int(k * (Rnd() + minNumber))
            x = Int(x * (Rnd() + minNumber))
            p = Int(p * (Rnd() + minNumber))
            m = Int(m * (Rnd() + minNumber))
            n = Int(n * (Rnd() + minNumber))
            o = Int(o * (Rnd() + minNumber))
            q = Int(q * (Rnd() + minNumber))
            r = Int(r * (Rnd() + minNumber))
            u = Int(u * (Rnd() + minNumber))


            ' Lists 5 to 12 and 16 are indexed here, so each needs at least one row. On an empty
            ' list the index is 0, and Items() throws. Lists 13 to 15 are not read, so they
            ' may be empty.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            PrimaryQuestionMultiplication = ListView7.Items(z)
            PrimaryQuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' Level 0 uses only field 0 of the ListView7 row, followed directly by the operands.
            ' With field 0 "Q: " and operands 7 and 3, the prompt is "Q: 7 x 3".
            OperationFait.Text = PrimaryQuestionMultiplication.SubItems(0).Text + Nombre1.Text + " x " + Nombre2.Text

            ' Hides the result images, result labels and timeout label left from the previous
            ' question, then enables the answer box.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            ' Level 0 sets only Enabled on the two buttons, not Visible, so they keep whatever
            ' visibility they already had.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' With the combo box disabled, the level cannot be changed while this question is
            ' open.
            NiveauFait.Enabled = False
            ' All four answer boxes are cleared so that no text from the previous question
            ' remains.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""


        End If
        If Me.NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            Const minNumber As Integer = 0
            Const maxNumber As Integer = 100
            Randomize()
            ' Nombre1 is 0 to 99. Nombre2 adds maxNumber (100) after Int, so it is 100 to 199; for
            ' example, Rnd() = 0.42 gives 142. The numeric result becomes text when it is assigned
            ' to Text.
            Nombre1.Text = Int(100 * (Rnd() + minNumber))
            Nombre2.Text = Int(100 * (Rnd() + minNumber)) + maxNumber

            ' Row selection works the same way as at level 0, so the same nine lists must be
            ' non-empty.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + minNumber))
            y = Int(y * (Rnd() + minNumber))
            z = Int(z * (Rnd() + minNumber))
            k = Int(k * (Rnd() + minNumber))
            x = Int(x * (Rnd() + minNumber))
            p = Int(p * (Rnd() + minNumber))
            m = Int(m * (Rnd() + minNumber))
            n = Int(n * (Rnd() + minNumber))
            o = Int(o * (Rnd() + minNumber))
            q = Int(q * (Rnd() + minNumber))
            r = Int(r * (Rnd() + minNumber))
            u = Int(u * (Rnd() + minNumber))

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            PrimaryQuestionMultiplication = ListView7.Items(z)
            PrimaryQuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)



            ' This needs a ListView7 row with at least four fields. Field 0 is skipped, and fields
            ' 1, 2 and 3 wrap the operands after Nom's field 0. The pieces are joined with no
            ' spaces added, so any spacing must come from the file fields.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionMultiplication.SubItems(1).Text + Nombre1.Text + PrimaryQuestionMultiplication.SubItems(2).Text + Nombre2.Text + PrimaryQuestionMultiplication.SubItems(3).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, this level also makes both buttons visible, though they stay
            ' disabled.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If
        If Me.NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text


            Const minNumber As Integer = 0
            Const maxNumber As Integer = 50000
            Randomize()
            ' Nombre1 is again 0 to 99. Nombre2 is Int(100000 * Rnd()) plus 50000, so it ranges
            ' from 50000 to 149999; for example, Rnd() = 0.25 gives 75000.
            Nombre1.Text = Int(100 * (Rnd() + minNumber))
            Nombre2.Text = Int(100000 * (Rnd() + minNumber)) + maxNumber

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + minNumber))
            y = Int(y * (Rnd() + minNumber))
            z = Int(z * (Rnd() + minNumber))
            k = Int(k * (Rnd() + minNumber))
            x = Int(x * (Rnd() + minNumber))
            p = Int(p * (Rnd() + minNumber))
            m = Int(m * (Rnd() + minNumber))
            n = Int(n * (Rnd() + minNumber))
            o = Int(o * (Rnd() + minNumber))
            q = Int(q * (Rnd() + minNumber))
            r = Int(r * (Rnd() + minNumber))
            u = Int(u * (Rnd() + minNumber))


            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            PrimaryQuestionMultiplication = ListView7.Items(z)
            PrimaryQuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)


            ' Level 2 takes its template from the ListView8 row instead of ListView7 and uses
            ' fields 0, 1 and 2, so those rows need at least three fields. Nom's field 0 still
            ' opens the prompt.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionMultiplicationN3.SubItems(0).Text + Nombre1.Text + PrimaryQuestionMultiplicationN3.SubItems(1).Text + Nombre2.Text + PrimaryQuestionMultiplicationN3.SubItems(2).Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' As at the other levels, the combo box stays disabled until other code enables it
            ' again.
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

End Class

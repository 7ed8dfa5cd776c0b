''' <summary>
''' Runs a timed quiz about countries, driven by two pipe-delimited text files. At load, each file
''' is read into its own hidden list view, one row per line, where the first column is the question
''' and the second column is the answer. Choosing topic 1 or 2 in Lecons, or pressing BtnSuivant,
''' draws a random row from the matching list, shows its first column in Enonce and restarts the
''' countdown in Chrono at 180. BtnReponse then reveals the second column of that same row through
''' the shared index i. Timer1 lowers Chrono on each tick and shows the failure labels when it
''' reaches zero, while topic 0 only stops the timer.
''' </summary>
Public Class FCultureMonde
    Private textfile1 As String = "C:\SYVEBEX\Questionnaire\Cultural\PaysEtSuperficie.txt"
    Private textfile2 As String = "C:\SYVEBEX\Questionnaire\Cultural\PaysDuMonde.txt"
    Private textfile3 As String = "C:\SYVEBEX\Questionnaire\Cultural\VraiFaux.txt"
    ''' <summary>
    ''' Holds the row index of the most recent random draw, so BtnReponse shows the answer that
    ''' matches the question currently displayed.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Holds the row count of the list that was last drawn from, which is the upper bound for the
    ''' draw.
    ''' </summary>
    Private y As Integer
    Dim item1 As ListViewItem
    Private N0 As String
    Private N1 As String
    Private N2 As String

    Private Sub FCultureMonde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every quiz control starts hidden, and the topic handler reveals only the ones the chosen
        ' topic needs.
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

        N0 = "Topics"
        N1 = "Country of the world and their surface"
        N2 = "Country of the world"

        Lecons.Items.AddRange({N0, N1, N2})
        ' This already raises SelectedIndexChanged. At index 0 it only hides the result labels and
        ' stops the timer, so it is harmless before the lists are filled.
        Lecons.SelectedIndex = 0

        Me.Text = My.Application.Info.AssemblyName

        ' The lists are filled after SelectedIndex is set. The true or false result of each fill
        ' is not checked here, so a file that fails to load shows up later only as an empty list.
        Fill_TreeView1(textfile1, "|")
        Fill_TreeView2(textfile2, "|")
    End Sub
    ''' <summary>
    ''' Reads the file line by line and adds one ListView1 row per line. It returns True when
    ''' reading finishes. The StreamReader is created before the Exists check, so a missing or
    ''' unreadable file throws, the exception is caught, and the function returns False with the
    ''' list left empty.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\Culture\PaysEtSuperficie.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim IsSuccess As Boolean = False
        Try

            Dim itms As ListViewItem
            Dim itmsx() As String
            Dim sr As IO.StreamReader
            Dim s As String = ""

            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is always replaced by "|", whatever the caller passes in.
            sSeperator = "|"
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If (Not s Is Nothing) Then

                        ' A line such as "A|B" splits into two fields. The first becomes the row
                        ' text and the second becomes SubItems(1), which is the answer column.
                        itmsx = s.Split(sSeperator)
                        itms = New ListViewItem(itmsx)
                        ListView1.Items.Add(itms)
                    End If
                Loop Until s Is Nothing
                sr.Close()
            End If

            IsSuccess = True
        Catch ex As Exception
        End Try
        Return IsSuccess
    End Function
    ''' <summary>
    ''' Same procedure as Fill_TreeView1, but it fills ListView2, the list used by topic 2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\Culture\PaysDuMonde.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim items As New ArrayList
        Dim IsSuccess As Boolean = False
        Try

            Dim itms As ListViewItem
            Dim itmsx() As String
            Dim sr As IO.StreamReader
            Dim s As String = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            sr = New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    s = sr.ReadLine
                    If (Not s Is Nothing) Then

                        itmsx = s.Split(sSeperator)
                        itms = New ListViewItem(itmsx)
                        ListView2.Items.Add(itms)
                    End If
                Loop Until s Is Nothing
                sr.Close()
            End If

            IsSuccess = True
        Catch ex As Exception
        End Try
        Return IsSuccess
    End Function
    Private Sub Lecons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lecons.SelectedIndexChanged
        ' Only topic 0 stops the timer. Topics 1 and 2 restart it in the branches below, and every
        ' change of topic hides the result labels from the previous question.
        If Lecons.SelectedIndex = 0 Then Timer1.Stop()
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False

        If Lecons.SelectedIndex = 1 Then
            Timer1.Start()
            ' Chrono keeps the remaining count as text, and Timer1_Tick converts it back to a
            ' number to do arithmetic on it.
            Chrono.Text = "180"
            ComboReponse.Visible = False
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Consignes.Visible = True
            Consignes.Text = "Which is the surface of the country :"
            ' Seeds Rnd from the system timer so that the sequence of questions differs between
            ' runs.
            Randomize()
            ' An empty list shows a message instead of a question, but the timer has already been
            ' started above.
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView1.Items.Count
                ' Rnd returns a value in [0, 1), so Int gives a value from 0 to y-1. For example,
                ' with y = 10 and Rnd = 0.37, the result is Int(3.7) = 3.
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView1.Items.Item(i).Text
            End If
        End If

        If Lecons.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            Consignes.Visible = True
            Consignes.Text = "Which is the capital of the country :"
            ComboReponse.Visible = False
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
                Enonce.Text = ListView2.Items.Item(i).Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a new question for the current topic, using the same steps as selecting that topic,
    ''' and resets the countdown to 180.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False

        If Lecons.SelectedIndex = 1 Then

            ComboReponse.Visible = False
            Consignes.Text = "Which is the surface of the country :"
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
                Enonce.Text = ListView1.Items.Item(i).Text
            End If

        End If
        If Lecons.SelectedIndex = 2 Then

            ComboReponse.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            Reponse.Visible = False
            Enonce.Visible = True
            Chrono.Visible = True
            BtnSuivant.Visible = True
            BtnReponse.Visible = True
            Consignes.Text = "Which is the capital of the country :"
            Randomize()
            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                y = ListView2.Items.Count
                i = Int(y * Rnd() + 0)
                Enonce.Text = ListView2.Items.Item(i).Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the index i from the last draw. If no draw has happened yet, i is still 0, so the first
    ''' row's answer is shown.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If Lecons.SelectedIndex = 1 Then
            Reponse.Visible = True
            If ListView1.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView1.Items(i)
                ' Requires each line of the file to contain at least one "|", so that a second
                ' field exists at SubItems(1).
                Reponse.Text = item1.SubItems.Item(1).Text
            End If
        End If

        If Lecons.SelectedIndex = 2 Then
            Reponse.Visible = True
            If ListView2.Items.Count = 0 Then
                MsgBox("Rubrique pas encore disponible")
            Else
                item1 = ListView2.Items(i)
                Reponse.Text = item1.SubItems.Item(1).Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each tick subtracts one from the remaining count. When the count reaches zero, the timer
    ''' stops and the question is treated as failed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Relies on implicit conversion between text and numbers: "180" minus 1 gives 179, which
        ' is stored back as "179".
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ' The answer combo box is disabled once time runs out, and this class never sets
            ' Enabled back to True.
            ComboReponse.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = True
        End If
    End Sub

End Class

' A timed synonym quiz form. It reads a pipe-separated text file into a hidden ListView, one row
' per line, then picks a random row. The row's first column is shown as the prompt, and its second
' column is kept in the hidden Tampon label as the expected answer. BtnSuivant restarts the 180
' countdown and draws another row. BtnReponse reveals the answer and compares it with what was
' typed in Solution, while Timer1 counts Chrono down and locks input at zero.
Imports System.IO

Public Class PASynonyme
    ''' <summary>
    ''' Fallback path used by Fill_TreeView1 when it is given an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\Synonyme.txt"
    ''' <summary>
    ''' Index of the current random row, which the Load and BtnSuivant handlers set for the other
    ''' handlers to use.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String
    Private Sub PASynonyme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Chrono.Text = "180"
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

        Me.Text = My.Application.Info.AssemblyName

        ' If the file cannot be read, the list stays empty and the branch below shows the
        ' unavailable message instead of a question.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\Synonyme.txt", "|")

        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            ' Rnd returns a value from 0 up to but not including 1, so the index falls in 0..y-1.
            ' For example, y=5 and Rnd=0.93 give Int(4.65)=4, the last row.
            i = Int(y * Rnd())
            Enonce.Text = ListView1.Items.Item(index:=i).Text
            item1 = ListView1.Items.Item(index:=i)
            ' The second column of the chosen line is the synonym the typed text is later compared
            ' against.
            Tampon.Text = item1.SubItems(index:=1).Text

        End If
    End Sub
    ''' <summary>
    ''' Returns True only when no exception occurs, and adds rows to whatever the list already
    ''' holds.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Synonyme.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim MesColumns() As String
        Dim ArrCollItems As New Collections.ArrayList
        Dim result As Boolean = False

        Dim MesItems As ListViewItem
        Dim MonStreamReader As System.IO.StreamReader
        Dim MaLigne As String
        Try
            MaLigne = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator is forced to a pipe whatever the caller passes.
            sSeperator = "|"


            ' The reader opens before the Exists check, so a missing file throws here, and the
            ' Catch leaves the result False.
            MonStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    MaLigne = MonStreamReader.ReadLine

                    If MaLigne IsNot Nothing Then
                        ' A line such as "rapide|vite" gives two columns, with the first becoming
                        ' the item text.
                        MesColumns = MaLigne.Split(sSeperator)
                        MesItems = New ListViewItem(MesColumns)
                        Me.ListView1.Items.Add(MesItems)
                    End If
                Loop While MaLigne IsNot Nothing

                MonStreamReader.Close()
            End If
            result = True
        Catch ex As Exception
        End Try
        Return result

    End Function

    ''' <summary>
    ''' Resets the screen as Load does but does not reread the file. Each draw is independent, so
    ''' the same row can come up again.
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
        Chrono.Text = "180"

        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd())
            Enonce.Text = ListView1.Items.Item(index:=i).Text
            item1 = ListView1.Items.Item(index:=i)
            Tampon.Text = item1.SubItems(index:=1).Text

        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If
        item1 = ListView1.Items.Item(i)


        ' The answer is shown before any check, so it also appears after time-up.
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' Plain string equality, so case, accents and spaces must match exactly.
        If Solution.Text = Tampon.Text Then

            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False

        End If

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
        'le temps va passer a 0

        With Chrono
            ' The text is converted to a number, decremented and written back, so "180" becomes
            ' "179".
            .Text = .Text - 1
        End With
        ' Reaching zero stops the timer and disables Solution, so BtnReponse can only reveal the
        ' answer.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False

        End If


    End Sub
End Class

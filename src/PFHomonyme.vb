' Runs a timed homonym quiz: the pipe-separated lines of a text file are read into a hidden
' ListView, one row per question, with the prompt in the first field and the expected answer in
' the second. A random row's prompt is shown in Enonce and its answer is kept in the hidden Tampon
' label. Load and the Next button share that setup and restart a 120-tick countdown. The Answer
' button compares the typed Solution with Tampon, and each timer tick counts Chrono down and locks
' input at zero.
Imports System.Windows.Forms
Imports System.IO
Imports System

Public Class PFHomonyme

    ''' <summary>
    ''' Fallback path that Fill_TreeView1 uses when it is given an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\Homonyme.txt"
    ''' <summary>
    ''' Index of the current question row, set on load and by Next, and read again by the Answer
    ''' button.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String


    Private Sub PFHomonyme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Toutes les instructions ci-dessous permettent de créer la fenetre 
        Timer1.Start()
        Chrono.Text = "120"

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

        ' The list must be filled before a question is drawn; if it stays empty, the message below
        ' is shown instead.
        Me.Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\Homonyme.txt", "|")

        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count

            ' Rnd returns a value in [0, 1), so Int gives 0 to y-1; for example, with y = 5 and
            ' Rnd = 0.83, 5 × 0.83 = 4.15 gives row 4.
            i = Int((y * Rnd()) + 0)
            Enonce.Text = ListView1.Items.Item(i).Text

            item1 = ListView1.Items(i)
            ' Each line needs at least two fields, or this index is out of range.
            Tampon.Text = item1.SubItems.Item(1).Text


        End If

    End Sub

    ''' <summary>
    ''' Splits each line on the pipe into the columns of one ListView row; the separator argument is
    ''' always replaced by a pipe. Returns True once reading finishes; an exception ends reading and
    ''' leaves False, keeping the rows added so far.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Homonyme.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim objStreamReader As IO.StreamReader
        Dim sLine As String
        Dim aryItem() As String
        Dim lstItem As ListViewItem

        Dim tmpArray As New ArrayList

        Try
            sLine = ""

            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ' when the view property is set as details there is a need for header
                ListView1.View = View.Details
                ' next two line are used to show the grid lines and items are
                ' allowed to show only on full selection of line
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sLine = objStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        aryItem = (sLine.Split(sSeperator))

                        lstItem = New ListViewItem(aryItem)
                        ListView1.Items.Add(lstItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If

            Fill_TreeView1 = True
        Catch objException As Exception
        End Try
    End Function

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
        Chrono.Text = "120"

        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else


            y = ListView1.Items.Count

            ' Draws the next row the same way as on load, so the same question can come up again.
            i = Int((y * Rnd()) + 0)
            Enonce.Text = ListView1.Items.Item(i).Text


            item1 = ListView1.Items(i)
            Tampon.Text = item1.SubItems.Item(1).Text


        End If

    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If

        item1 = ListView1.Items(i)
        ' The expected answer is shown whether or not the typed text matches it.
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' A match stops the timer and shows the success image; disabling Solution blocks a second
        ' attempt until Next is pressed.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False

        End If

        ' Any mismatch, including an empty entry, ends the round as a failure.
        If Not Solution.Text = Tampon.Text Then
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
        ' Chrono holds the count as text, which is converted to a number, decremented and written
        ' back, so 120 becomes 119 on the first tick.
        Chrono.Text = Chrono.Text - 1

        ' At zero the timer stops and input is locked; the Answer button then only reveals the
        ' solution.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False

        End If


    End Sub

  
End Class

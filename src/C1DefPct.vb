' Loads a question list from a pipe-separated text file into a ListView, then shows a random row's
' first field as the question and a 180-second countdown. Load and BtnSuivant pick the row and
' store its index in i, and BtnReponse reads that same i to show the row's second field as the
' answer. Fill_TreeView1 must run before any pick, because picking reads ListView1.Items. An empty
' list makes every button show a message instead of a question or answer.
Imports System.IO

Public Class C1DefPct
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefPct.txt"
    ''' <summary>
    ''' Index of the current row, written by Load and BtnSuivant and read by BtnReponse so the
    ''' answer matches the question shown.
    ''' </summary>
    Dim i As Integer 'le compteur'
    Dim y As Integer
    Dim item1 As ListViewItem

    Private Sub C1DefPct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False : Texte.Visible = False : Question.Visible = False
        Chrono.Visible = False : BtnSuivant.Visible = False : BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName
        ' Must run before the random pick below, which reads the rows this call adds.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcDefPct.txt", "|")
        '_____________Chrono______________'
        Timer1.Start()
        Chrono.Text = "180" 'en sec'
        Reponse.Visible = False
        Texte.Visible = True : Question.Visible = True
        Chrono.Visible = True : BtnSuivant.Visible = True : BtnReponse.Visible = True
        Randomize()

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            'le nombre de lignes'
            y = ListView1.Items.Count
            'vous adressez à une ligne de votre table(c'est à dire 3 colonne)
            i = Int(y * Rnd() + 0)
            item1 = ListView1.Items(i)
            Question.Text = ListView1.Items(i).Text
        End If
    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefPct.txt", _
                            Optional ByVal sSeperator As String = "|") As Boolean
        Dim arr As New ArrayList
        Dim bRes As Boolean = False
        Dim sDatas() As String
        Dim Item As ListViewItem
        Dim sr As StreamReader

        Try
            Dim line As String = ""

            ' An empty path falls back to the file named in textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            sr = New StreamReader(sPath)
            If File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing at end of file, which ends the loop; each line
                    ' "Q|A" becomes one row with text Q and SubItems(1) A.
                    line = sr.ReadLine
                    If line IsNot Nothing Then
                        sDatas = line.Split(sSeperator)
                        Item = New ListViewItem(sDatas)
                        ListView1.Items.Add(Item)
                    End If
                Loop Until line Is Nothing
                sr.Close()
            End If
            ' Reached only if nothing threw; if the file cannot be opened, the exception is
            ' caught, False is returned and the list stays empty.
            bRes = True
        Catch ex As Exception
        End Try
        Return bRes
    End Function

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click 'ListView'
        '_____________Chrono______________'
        Timer1.Start()
        Chrono.Text = "180" 'en sec'
        Reponse.Visible = False
        Texte.Visible = True : Question.Visible = True
        Chrono.Visible = True : BtnSuivant.Visible = True : BtnReponse.Visible = True
        Randomize()

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            'le nombre de lignes'
            y = ListView1.Items.Count
            'vous adressez à une ligne de votre table(c'est à dire 3 colonne)
            i = Int(y * Rnd() + 0)
            item1 = ListView1.Items(i)
            Question.Text = ListView1.Items(i).Text
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True 'ListView
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            ' Reuses the index chosen by the last Load or BtnSuivant.
            item1 = ListView1.Items(i)
            Reponse.Text = item1.SubItems(1).Text 'ListView'
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string, so VB converts it to a number to subtract one and back to text;
        ' for example, "180" becomes "179", and the timer stops when it reaches 0.
        Chrono.Text -= 1 : If Chrono.Text = 0 Then Timer1.Stop() 'chrono'
    End Sub

End Class

' Runs a timed future-tense quiz. On load it reads a pipe-delimited question file into a hidden
' ListView, then shows a randomly picked row's instruction and statement with a 180-second
' countdown. The Next button picks another row and restarts the countdown. The Answer button
' reveals the third field of the last-picked row through the shared index i, and each timer tick
' lowers the countdown until zero.
Imports System.IO

Public Class PAFutureTense

    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primary\FutureTense.txt"
    ''' <summary>
    ''' Index of the row on screen; set by Load and BtnSuivant_Click, read by BtnReponse_Click.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Private Sub PAFutureTense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Text = My.Application.Info.AssemblyName

        '-----------------------------------------------
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primary\FutureTense.txt", "|")
        '-----------------------------------------------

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

            ' Rnd returns a value in [0,1), so this yields 0 to y-1; for example y = 5 and Rnd =
            ' 0.93 give Int(4.65) = 4.
            i = Int(y * Rnd() + 0)


            Consignes.Text = ListView1.Items(i).Text

            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(1).Text
        End If

    End Sub
    '----------------------------------------------

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\Primaire\FutureTense.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim items As ArrayList = New ArrayList
        Dim arrItems() As String
        Dim LvwItm As ListViewItem
        Dim sr As StreamReader
        Dim sLine As String = ""

        Try

            Dim seperator() As Char
            'Open File for validating it exists
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overridden, so fields are always split on "|".
            sSeperator = "|"

            ' If the file is missing, this constructor throws and the Catch leaves the function
            ' returning False with an empty list, so callers show the unavailable message.
            sr = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                'Add Items to ListView

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        ' Each line becomes one row: field 0 is the instruction, field 1 the
                        ' statement, field 2 the answer.
                        arrItems = sLine.Split(sSeperator)
                        LvwItm = New ListViewItem(arrItems)
                        ListView1.Items.Add(LvwItm)
                    End If
                Loop While sLine IsNot Nothing

                sr.Close()


            End If
            Fill_TreeView1 = True

        Catch ex As Exception

        End Try

    End Function


    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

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

            Consignes.Text = ListView1.Items(i).Text

            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(1).Text
        End If

    End Sub



    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True


        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            ' Reuses i from the last pick, so the answer matches the statement shown.
            item1 = ListView1.Items(i)
            Reponse.Text = item1.SubItems(2).Text
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' VB converts the label text to a number, subtracts one and stores it back, so "180"
        ' becomes "179".
        Chrono.Text -= 1

        ' The comparison is numeric and stops the countdown once the label reads 0.
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub


End Class

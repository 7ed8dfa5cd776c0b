' Loads pipe-separated exercise lines from a text file into a hidden ListView, then shows one row
' picked at random: its first field as instructions, its second as the statement and, on request,
' its third as the answer. Loading and the "next" button both draw a row and restart a 180-second
' countdown. The shared field i carries the drawn row index to the answer button, so the answer
' shown belongs to the last drawn row.
Imports System.IO

Public Class Cycle1ExoAnglais1
    ''' <summary>
    ''' Fallback path, used only when the loader receives an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\CYCLE1\Cycle1Exercises1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Private Sub Cycle1ExoAnglais1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName

        ' The list must be filled before the draw below, otherwise the empty-list message appears.
        Call Fill_TreeView1("C:\SYVEBEX\Questionnaire\CYCLE1\Cycle1Exercises1.txt", "|")
        Timer1.Start()
        Chrono.Text = "180" :
        Reponse.Visible = False : Enonce.Visible = True : Chrono.Visible = True : BtnSuivant.Visible = True : BtnReponse.Visible = True
        Randomize()

        If ListView1.Items.Count = 0 Then

            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count ' nombre items de la liste

            ' Rnd returns a value in [0, 1), so with y = 5 Int gives 0 to 4, always a valid row
            ' index.
            i = Int((y * Rnd()) + 0) 'générer un index aléatoire

            Consignes.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)
            ' Each line needs at least two fields for SubItems(1) to exist.
            Enonce.Text = item1.SubItems(1).Text

        End If
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\CYCLE1\Cycle1Exercises1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim Str() As String
        Dim objDataLine As ListViewItem
        Dim objStringArray As New ArrayList
        ' Stays False unless reading completes; any exception is swallowed, leaving False and
        ' whatever rows were already added.
        Fill_TreeView1 = False

        Try
            Dim sLine As String = ""

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator is always "|", whatever the caller passed.
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do

                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        Str = sLine.Split(sSeperator)
                        objDataLine = New ListViewItem(Str)
                        ListView1.Items.Add(objDataLine)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()
            End If
            Fill_TreeView1 = True

        Catch ex As Exception

        End Try
    End Function


    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Timer1.Start()
        Chrono.Text = "180" :
        Reponse.Visible = False : Enonce.Visible = True : Chrono.Visible = True : BtnSuivant.Visible = True : BtnReponse.Visible = True
        Randomize()

        If ListView1.Items.Count = 0 Then

            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count ' nombre items de la liste

            i = Int((y * Rnd()) + 0) 'générer un index aléatoire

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

            ' Reuses i from the last draw.
            item1 = ListView1.Items(i)
            Reponse.Text = item1.SubItems(2).Text


        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is converted to a number, decremented and written back, so "180" becomes
        ' "179"; the timer stops when it reaches 0.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If


    End Sub

End Class

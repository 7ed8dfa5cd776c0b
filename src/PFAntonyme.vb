' A timed antonym quiz form. On load it reads pipe-separated lines from a text file into a hidden
' ListView. On load and on every Suivant click it picks a random row, shows its first column as
' the prompt and keeps the second column in the hidden Tampon box as the expected answer.
' BtnReponse compares the typed Solution text with Tampon, while Timer1 counts Chrono down from
' 180 and locks input at zero; the fields i and item1 carry the chosen row between handlers.
Imports System.IO

Public Class PFAntonyme

    ''' <summary>
    ''' Fallback path, used only when Fill_TreeView1 receives an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\Antonyme.txt"

    Dim i As Integer
    Dim y As Integer

    Dim item1 As ListViewItem

    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String

    Private Sub PFAntonyme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Text = ""
        Solution.Text = ""

        'Mes étiquettes seront visibles
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True

        'Mes boîtes resteront masquées
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        Tampon.Visible = False
        ListView1.Visible = False
        TempsFini.Visible = False
        Reponse.Visible = True

        Me.Text = My.Application.Info.AssemblyName

        ' Called only here, so the list is filled once per form load and reused by every later
        ' question.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\Antonyme.txt", "|")
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0,1), so the index runs from 0 to y-1; for example y=20 and
            ' Rnd 0.97 gives 19.4, truncated to 19.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text

            item1 = ListView1.Items(i)
            ' Each line needs at least two fields, the second being the expected antonym.
            Tampon.Text = item1.SubItems(1).Text

        End If
    End Sub

    ''' <summary>
    ''' Returns True after reading. A missing file makes the StreamReader constructor throw before
    ''' the Exists check, and that exception, like any other, is swallowed and yields False.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Antonyme.txt", Optional ByVal sSeperator As String = "|") As Boolean


        Dim al As New ArrayList
        Dim Sarr As String()
        Dim Monitem As ListViewItem
        Dim FILED As String = ""
        Dim RetVal As Boolean = False
        Try

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is forced to a pipe whatever the caller passes.
            sSeperator = "|"
            Dim objReader As New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    FILED = objReader.ReadLine()
                    If Not FILED Is Nothing Then
                        Sarr = FILED.Split(sSeperator)
                        ' The first field becomes the item text and the remaining fields become
                        ' subitems, so "chaud|froid" gives prompt "chaud" and answer "froid".
                        Monitem = New ListViewItem(Sarr)
                        ListView1.Items.Add(Monitem)
                    End If
                Loop Until FILED Is Nothing
                objReader.Close()
            End If
            RetVal = True
        Catch ex As Exception
        End Try
        Return RetVal

    End Function

    ''' <summary>
    ''' Reuses the already loaded list, so the same row can be drawn twice in a row.
    ''' </summary>
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        'J'enlever la réponse si je clique suivant
        Solution.Text = ""
        Reponse.Text = ""
        'Les éléments doivent apparaître si je veux suivant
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
            i = Int(y * Rnd() + 0)


            Enonce.Text = ListView1.Items(i).Text

            item1 = ListView1.Items(i)
            Tampon.Text = item1.SubItems(1).Text

        End If
    End Sub

    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If

        item1 = ListView1.Items(i)
        ' The expected answer is revealed even when the check below is skipped.
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' Plain string equality, so case and trailing spaces must match exactly.
        If (Solution.Text = Tampon.Text) Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If


        ' The exact complement of the test above, so exactly one of the two outcomes is shown.
        If (Solution.Text <> Tampon.Text) Then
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

        ' Chrono's text is converted to a number, decremented and written back, so 180 ticks bring
        ' it to zero.
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then


            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False

        End If
    End Sub

End Class

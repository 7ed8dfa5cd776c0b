''' <summary>
''' A timed quiz form that loads question and answer pairs from a pipe-separated text file into a
''' ListView which stays hidden, then shows one row chosen at random. Load and the next button each
''' reset a 180 countdown, pick a random row index into the shared field i and show its first
''' column. The answer button reuses that same i to show the second column. The timer counts the
''' displayed number down and stops at zero.
''' </summary>
Public Class FCHistory
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\History1.txt"
    Dim i As Integer, y As Integer, item1 As ListViewItem

    Private Sub FCHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ' The ListView is never made visible again, so it acts only as the in-memory store of
        ' rows.
        ListView1.Visible = False


        Me.Text = My.Application.Info.AssemblyName
        '=========Chargement  dans la ListeView

        Dim sPath As String = "C:\SYVEBEX\Questionnaire\F1F5\History1.txt"
        Dim sSeparator As String = "|"
        Fill_TreeView1(sPath, sSeparator)

        ' ====DEBUT DE Chrono=========
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        ' ==================================================

        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so the index runs from 0 to y-1; for example, with y
            ' = 5 and Rnd = 0.93, 4.65 truncates to 4.
            i = CInt(Int(y * Rnd() + 0))

            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(0).Text

        End If

    End Sub


    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefBiology.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Load data into the list view
        Dim lvitem2 As ListViewItem
        Dim arr As New ArrayList
        Dim sr As System.IO.StreamReader
        ' The result becomes True only after the reading finishes, so any exception leaves it
        ' False.
        Fill_TreeView1 = False
        Try


            Dim Ligne As String = ""

            ' An empty path falls back to the textfile1 field.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|"


            sr = New IO.StreamReader(sPath)


            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do

                    Ligne = sr.ReadLine()

                    ' ReadLine returns Nothing at end of file, which also ends the Do loop.
                    If Ligne Is Nothing = False Then


                        ' Each field becomes a column: field 0 is the question and field 1 is the
                        ' answer.
                        Dim a() As String = Ligne.Split(sSeperator)

                        lvitem2 = New ListViewItem(a)
                        ListView1.Items.Add(lvitem2)

                    End If

                Loop Until Ligne Is Nothing

                sr.Close()


            End If

            ' =========================
            Fill_TreeView1 = True

        Catch ex As Exception
        End Try

    End Function


    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        ' ====DEBUT DE Chrono=========
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        ' ==================================================

        Randomize()

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = CInt(Int(y * Rnd() + 0))

            item1 = ListView1.Items(i)
            Enonce.Text = item1.SubItems(0).Text

        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            item1 = ListView1.Items(i)

            ' This needs a second field on the row and shows the answer for the last index picked.
            Reponse.Text = item1.SubItems(1).Text
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The text is converted to a number, decremented and written back, so "180" reaches 0
        ' after 180 ticks.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If

    End Sub

End Class

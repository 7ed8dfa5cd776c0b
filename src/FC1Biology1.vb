''' <summary>
''' Quizzes on one subject. Each line of a pipe-separated text file becomes a row in a hidden
''' ListView, and a random row's first field is shown as the question. Its second field is revealed
''' on request. Load and BtnSuivant_Click both pick the row and store its index in i, which
''' BtnReponse_Click reads, so the answer shown belongs to the last question picked. Each pick
''' restarts a 180-second countdown that stops at zero.
''' </summary>
Public Class FC1Biology1


    ''' <summary>
    ''' Fallback path used by Fill_TreeView1 when it receives an empty path.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\C1Biology1.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Public Sub New()

        ' This call is required by Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after InitializeComponent() call.

    End Sub
    Private Sub FC1Biology1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Hides controls
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False

        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\C1Biology1.txt", "|")
        ' The countdown starts even if the file gave no rows.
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
            Exit Sub
        Else
            y = ListView1.Items.Count

            ' Int truncates, which gives an index from 0 to y-1: with 10 rows and Rnd at 0.37, i
            ' is 3.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1Biology1.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sbuffer() As String
        Dim sData As New ArrayList
        Dim Valid As Boolean = False
        Try

            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The passed separator is overridden, so rows are always split on the pipe.
            sSeperator = "|"

            ' A missing or unreadable file throws here, before the Exists check. The Catch
            ' swallows the error, the function returns False and the list stays empty, which Load
            ' then reports as an unavailable section.
            Dim FileReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' Read in the next line.
                    line = FileReader.ReadLine

                    If Not line Is Nothing Then
                        sbuffer = line.Split(sSeperator)

                        ' The first field becomes the row text (the question) and later fields
                        ' become subitems, so SubItems(1) holds the answer.
                        Dim lvItem As New ListViewItem(sbuffer)
                        ListView1.Items.Add(lvItem)
                    End If
                Loop Until line Is Nothing

                FileReader.Close()
            End If


            Valid = True
        Catch ex As Exception
        End Try

        Return Valid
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
            Exit Sub
        Else
            y = ListView1.Items.Count

            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        Else
            ' Uses the index left by the last pick rather than any row selected in the list.
            item1 = ListView1.Items(i)
            Reponse.Text = item1.SubItems(1).Text
        End If
    End Sub

  
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds a numeric string that is converted for the subtraction and the comparison.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub


End Class

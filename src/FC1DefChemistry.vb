''' <summary>
''' Runs a timed flashcard drill from a pipe-separated text file. On load, the file is read into
''' ListView1, which stays hidden and serves only as the question store. A random row's first field
''' is then shown as the question, and a countdown starts at 180. The next-question button repeats
''' that draw and resets the countdown. The answer button shows the second field of the last drawn
''' row, found through the shared index i, and timer ticks lower the countdown until it reaches
''' zero.
''' </summary>
Public Class FC1DefChemistry
    Private textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\C1DefChemistry.txt"
    ''' <summary>
    ''' i holds the index of the row drawn last and is read by BtnReponse_Click; y holds the row
    ''' count used for the draw.
    ''' </summary>
    Dim i, y As Integer

    Private item1 As ListViewItem
    Private Sub FC1DefChemistry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All controls stay hidden while the file loads.
        Me.Reponse.Visible = False
        Me.Enonce.Visible = False
        Me.Chrono.Visible = False
        Me.BtnSuivant.Visible = False
        Me.BtnReponse.Visible = False
        Me.ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName

        ' The Boolean result is ignored; if loading fails the list stays empty, and the count
        ' check below reports it.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\F1F5\C1DefChemistry.txt")

        Me.Timer1.Start()
        Me.Chrono.Text = "180"
        Me.Reponse.Visible = False
        Me.Enonce.Visible = True
        Me.Chrono.Visible = True
        Me.BtnSuivant.Visible = True
        Me.BtnReponse.Visible = True
        Randomize()

        If Me.ListView1.Items.Count() = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = Me.ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so i ranges from 0 to y-1; for example, with 12 rows
            ' and Rnd giving 0.5, i = Int(6.0) = 6.
            i = Int((y * Rnd() + 0))
            Me.Enonce.Text = Me.ListView1.Items(i).Text
        End If
    End Sub

    ''' <summary>
    ''' Adds one ListViewItem per line and returns True only when no exception was raised. Rows
    ''' added before an error are kept. The separator argument is overwritten with "|", so callers
    ''' cannot change it.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefChemistry.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sParts() As String
        Dim ar As New ArrayList
        Dim Bresult As Boolean = False
        Dim ListeQuestio1 As ListViewItem
        Dim ST As System.IO.StreamReader
        Dim sLine As String
        Try
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' If sPath cannot be opened, this throws and control jumps to the empty Catch, so no
            ' rows are added and False is returned.
            ST = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                With Me.ListView1
                    .View = View.Details
                    Me.ListView1.GridLines = True
                    ListView1.FullRowSelect = True

                End With

                Do
                    sLine = ST.ReadLine()
                    If Not sLine Is Nothing Then
                        ' A line such as "Q|A" becomes item text "Q" with subitem "A", which
                        ' BtnReponse_Click reads as SubItems(1).
                        sParts = sLine.Split(CChar(sSeperator))
                        ListeQuestio1 = New ListViewItem(sParts)
                        ListView1.Items.Add(ListeQuestio1)
                    End If
                Loop Until sLine Is Nothing

                ST.Close()
            End If
            Bresult = True
        Catch ex As Exception
        End Try
        Return Bresult

    End Function


    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click


        Me.Timer1.Start()
        Me.Chrono.Text = "180"
        Me.Reponse.Visible = False
        Me.Enonce.Visible = True
        Me.Chrono.Visible = True
        Me.BtnSuivant.Visible = True
        Me.BtnReponse.Visible = True
        Randomize()

        If Me.ListView1.Items.Count() = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = Me.ListView1.Items.Count
            ' Each draw is independent, so the same row can appear twice in a row.
            i = Int((y * Rnd() + 0))
            Me.Enonce.Text = Me.ListView1.Items(i).Text
        End If

    End Sub
    ''' <summary>
    ''' Reveals the answer for row i without drawing again, so repeated clicks show the same answer
    ''' until BtnSuivant is pressed.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Me.Reponse.Visible = True
        If Me.ListView1.Items.Count() = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            item1 = ListView1.Items.Item(i)
            Me.Reponse.Text = Me.item1.SubItems(1).Text
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds text, and -= 1 relies on implicit string-to-number conversion; after one
        ' tick "180" becomes 179.
        Me.Chrono.Text -= 1

        ' Stops counting at 0; BtnSuivant_Click restarts the timer and resets the text to 180.
        If Me.Chrono.Text = 0 Then
            Me.Timer1.Stop()
        End If
    End Sub
End Class

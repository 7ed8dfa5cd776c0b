''' <summary>
''' Runs a timed quiz by reading a pipe-delimited question file into a hidden ListView, then showing
''' a random row's first field as the question with a 180-second countdown. The shared index i ties
''' the question drawn by the Load and BtnSuivant handlers to the answer BtnReponse shows from the
''' same row, so a question must be drawn before its answer is revealed. Timer1 lowers Chrono by one
''' each tick and stops at zero.
''' </summary>
Public Class FCCitizenship
    ''' <summary>
    ''' Row index of the current question, set by the random draw and read again when the answer is
    ''' shown.
    ''' </summary>
    Private i As Integer
    Private y As Integer


    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\F1F5\Geography1.txt"


    Private Sub FCCitizenship_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName


        Dim filename As String = "C:\SYVEBEX\Questionnaire\F1F5\Geography1.txt"
        Me.Fill_TreeView1(filename, "|")
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        'Choix Aleatoire

        Randomize()
        If (ListView1.Items.Count = 0) Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count

            ' Rnd returns a value in [0,1), so the index falls in 0..y-1; with y = 10 and Rnd =
            ' 0.73 it picks row 7.
            i = Int((y * Rnd()) + 0)
            Enonce.Text = ListView1.Items.Item(i).Text
        End If
    End Sub


    ''' <summary>
    ''' Adds one ListView row per line of sPath, with the first field as item text and later fields
    ''' as subitems; any exception is swallowed and the function returns False, otherwise True,
    ''' though Load ignores the result.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\CYCLE1\C1DefBiology.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arr As New ArrayList
        Dim sLine As String
        Dim bRet As Boolean = False
        Dim arrLine() As String
        Dim itm As ListViewItem
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = Me.textfile1
            End If

            ' The separator argument is overwritten here, so "|" is always used.
            sSeperator = "|"
            Dim sRead As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then


                ListView1.View = View.Details

                ListView1.GridLines = True

                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which both skips the add and ends the
                ' loop.
                Do
                    sLine = sRead.ReadLine()
                    If Not sLine Is Nothing Then
                        arrLine = sLine.Split(CChar(sSeperator))
                        itm = New ListViewItem(arrLine)

                        ListView1.Items.Add(itm)

                    End If

                Loop Until sLine Is Nothing

                sRead.Close()
            End If

            bRet = True

        Catch ex As Exception
        End Try

        Return bRet
    End Function
    ''' <summary>
    ''' Repeats the Load draw, restarting the countdown at 180 and picking a row that may equal the
    ''' previous one.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        'Choix Aleatoire

        Randomize()
        If (ListView1.Items.Count = 0) Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count

            i = Int((y * Rnd()) + 0)
            Enonce.Text = ListView1.Items.Item(i).Text
        End If
    End Sub
    Dim item1 As ListViewItem
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If (ListView1.Items.Count = 0) Then
            MsgBox("Rubrique pas encore disponible")
        Else

            item1 = Me.ListView1.Items.Item(i)

            ' The answer is the text after the first "|", so the line "Capital of Peru?|Lima"
            ' shows Lima.
            Reponse.Text = item1.SubItems.Item(1).Text
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string that VB converts to a number for the subtraction and the
        ' comparison, so "180" becomes 179 after one tick.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub

End Class

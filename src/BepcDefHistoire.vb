''' <summary>
''' A quiz form that reads question and answer lines from a pipe-separated text file into a hidden
''' ListView. It then shows a random question with a 180-second countdown and reveals the matching
''' answer on request. Load fills the list once and picks the first question. Suivant picks another
''' row and restarts the countdown. Reponse reads the answer column of the row in the shared index
''' i.
''' </summary>
Public Class BepcDefHistoire
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt"
    Dim i, y As Integer
    Dim item1 As ListViewItem

    Private Sub BepcDefHistoire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", "|")
        ' These steps repeat BtnSuivant_Click, so the first question appears without a click.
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
            ' Rnd returns a value from 0 up to but not including 1, so i falls in 0 to y-1; with 5
            ' rows and Rnd 0.73, i = Int(3.65) = 3.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrBuffer() As String
        Dim objItem As ListViewItem
        Dim Pile_sParentPath As New ArrayList()
        Dim AReturnVal As Boolean = False
        Try
            Dim sBuffer As String = ""


            ' An empty path falls back to the same file held in textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|" 'force sseperator 
            ' If the file is missing, this constructor throws, so the Catch returns False and the
            ' list stays empty.
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sBuffer = objReader.ReadLine
                    If Not sBuffer Is Nothing Then
                        ' The first field becomes the row text shown as the question, and the
                        ' second becomes SubItems(1), read as the answer.
                        arrBuffer = sBuffer.Split(sSeperator)

                        objItem = New ListViewItem(arrBuffer)
                        ListView1.Items.Add(objItem)

                    End If

                Loop Until sBuffer Is Nothing

                objReader.Close()
            End If
            AReturnVal = True
        Catch exA As Exception

        End Try
        Return AReturnVal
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
            Enonce.Text = ListView1.Items(i).Text
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            ' i still holds the row chosen by the last Load or Suivant, so the answer matches the
            ' shown question.
            item1 = ListView1.Items(i)
            Reponse.Text = item1.SubItems(1).Text
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        With Chrono
            ' The count is kept only in the label text, converted to a number and back on each
            ' tick.
            .Text = .Text - 1
        End With
        ' Once stopped at zero, only Suivant restarts the timer and resets the label to 180.
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If

    End Sub
End Class

' Runs a timed quiz in which questions and answers come from lines of a text file, and a random
' question is shown with a 180-tick countdown. The load handler and BtnSuivant pick the question
' the same way and store its index in i. BtnReponse reads i, so the answer it shows belongs to the
' question last shown.
Imports System.collections
Imports System.IO
Public Class BepcDefEcm
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefEcm.txt"
    ''' <summary>
    ''' Index of the current question, set when a question is picked and read by BtnReponse.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem


    Private Sub BepcDefEcm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcDefEcm.txt", "|")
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
            ' Rnd gives a value in [0,1), so the index runs from 0 to y-1; with y=5 and Rnd=0.93,
            ' 4.65 truncates to 4.
            i = CInt(Int((y * Rnd()) + 0))
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefEcm.txt", _
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim bSuccess As Boolean = False
        Dim arrayNew As New ArrayList
        Try
            Dim st As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|"
            Dim sArrSeparator() As String
            Dim strReader As StreamReader = New StreamReader(sPath)
            Dim mylistitem As ListViewItem
            If File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    st = strReader.ReadLine()
                    If st IsNot Nothing Then
                        ' A line "Q|A" gives an item whose Text is "Q" (the question) and whose
                        ' SubItems(1) is "A" (the answer).
                        sArrSeparator = st.Split(sSeperator)
                        mylistitem = New ListViewItem(sArrSeparator)
                        ListView1.Items.Add(mylistitem)
                    End If
                Loop While st IsNot Nothing
                strReader.Close()
            End If
            ' This is reached only if nothing above threw; otherwise False is returned, the list
            ' stays empty and callers show the "not available" message.
            bSuccess = True
        Catch ex As Exception
        End Try
        Return bSuccess
    End Function


    Private Sub BtnSuivant_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuivant.Click

        ' Each new question restarts the countdown from 180.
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
            i = CInt(Int((y * Rnd()) + 0))
            Enonce.Text = ListView1.Items(i).Text
        End If
    End Sub

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else

            item1 = ListView1.Items(i)

            ' SubItems(1) holds the second field of the file line.
            Reponse.Text = item1.SubItems(1).Text

        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and stored back, so 180 reaches 0 after
        ' 180 ticks.
        Chrono.Text -= 1

        If Chrono.Text = 0 Then

            Timer1.Stop()

        End If
    End Sub
End Class

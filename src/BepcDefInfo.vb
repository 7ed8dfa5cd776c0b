Imports System.collections
Imports System.IO
Public Class BepcDefInfo
    ''' <summary>
    ''' Fallback path that Fill_TreeView1 uses when it is given an empty path. It is the same file
    ''' that Load passes in explicitly.
    ''' </summary>
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefInfo.txt"
    ''' <summary>
    ''' Index of the row now shown as the question. Load and BtnSuivant_Click set it, and
    ''' BtnReponse_Click reads it so that the answer shown matches the question.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem


    Private Sub BepcDefInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ' ListView1 is never shown again. It only serves as the in-memory table of question|answer
        ' rows.
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        ' The return value is ignored. If the file can't be read, the list stays empty and the
        ' empty-list message below appears instead of a question.
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcDefInfo.txt", "|")
        Timer1.Start()
        Chrono.Text = "180"
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        ' Seeds Rnd from the system timer, so each run draws a different sequence of questions.
        Randomize()

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so the index falls in 0..y-1. For example, y = 5 and
            ' Rnd = 0.83 give Int(4.15) = 4, which is the last row.
            i = CInt(Int((y * Rnd()) + 0))
            Enonce.Text = ListView1.Items(i).Text
        End If

    End Sub

    ''' <summary>
    ''' Turns each line of the file into one ListView1 row: the text before the first "|" becomes
    ''' the item text (the question) and the later fields become subitems. Returns True when no
    ''' exception occurs. Any error is swallowed and returns False with whatever rows were already
    ''' added.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefInfo.txt", _
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim bSuccess As Boolean = False
        Dim arrayNew As New ArrayList
        Try
            Dim st As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is forced to "|", whatever the caller passed.
            sSeperator = "|"
            Dim sArrSeparator() As String
            ' If the file is missing, this constructor throws. The catch then returns False, so
            ' the Exists test below only runs for files that can be opened.
            Dim strReader As StreamReader = New StreamReader(sPath)
            Dim mylistitem As ListViewItem
            If File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    st = strReader.ReadLine()
                    If st IsNot Nothing Then
                        ' A line such as "Q|A" yields the text "Q" and SubItems(1) "A". A line
                        ' without "|" yields a one-column row.
                        sArrSeparator = st.Split(sSeperator)
                        mylistitem = New ListViewItem(sArrSeparator)
                        ListView1.Items.Add(mylistitem)
                    End If
                Loop While st IsNot Nothing
                strReader.Close()
            End If
            bSuccess = True
        Catch ex As Exception
        End Try
        Return bSuccess
    End Function


    ''' <summary>
    ''' Restarts the 180 countdown and draws a fresh random row. The draws are independent, so the
    ''' same question can come up again.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuivant.Click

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

    ''' <summary>
    ''' Shows field 1 of the current row. Each data line therefore needs an answer after its first
    ''' "|".
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else

            item1 = ListView1.Items(i)

            Reponse.Text = item1.SubItems(1).Text

        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Relies on implicit string-to-number conversion: "180" becomes 179, which is stored back
        ' as "179".
        Chrono.Text -= 1

        ' The comparison is numeric, so the timer stops once the displayed count reaches 0.
        If Chrono.Text = 0 Then

            Timer1.Stop()

        End If
    End Sub
End Class

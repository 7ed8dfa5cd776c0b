''' <summary>
''' Runs a timed German question drill from a pipe-separated file. On load it reads the file into a
''' hidden ListView and shows the first field of a random row as the question. The answer button
''' shows that row's second field through the shared index i. The next button draws another row and
''' restarts a 180-second countdown, which the timer counts down to zero.
''' </summary>
Public Class BepcExoAllemand2
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcAllemand2.txt"
    ''' <summary>
    ''' i is set by Load and BtnSuivant and read by BtnReponse, so the answer shown belongs to the
    ''' last question drawn.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem
   
    Private Sub BepcExoAllemand2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        ' The list must be filled before the count check below, because an empty list triggers the
        ' unavailable message.
        Fill_TreeView1()
        Chrono.Text = "180"

        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True


        Call Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            Timer1.Start()
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so Int gives an index from 0 to y-1; with y = 5 and
            ' Rnd = 0.73, 3.65 becomes 3.
            i = Int(y * Rnd() + 0)

            Enonce.Text = ListView1.Items(i).Text

        End If

    End Sub

    '********************METHODES DE LECTURE DE FICHIERS & CONSTRUTION DE LISTVIEW***************
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcAllemand2.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrData As String()
        Dim arrImport As New ArrayList
        Fill_TreeView1 = False

        Try
            Dim sValue As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"

            ' If the file cannot be opened, this throws, the Catch swallows it and the list stays
            ' empty.
            Dim reader As New System.IO.StreamReader(sPath)
            Dim lvwListItemData As System.Windows.Forms.ListViewItem

            If System.IO.File.Exists(sPath) Then

                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sValue = reader.ReadLine()
                    If Not sValue Is Nothing Then
                        ' A line "a|b" becomes an item with text "a" and SubItems(1) "b".
                        arrData = sValue.Split(sSeperator)
                        lvwListItemData = New ListViewItem(arrData)

                        ListView1.Items.Add(lvwListItemData)

                    End If
                Loop While Not sValue Is Nothing
                reader.Close()
            End If
            Fill_TreeView1 = True
        Catch ex As Exception

        End Try
    End Function

    'CODE DU BOUTON SUIVANT
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        Timer1.Start()
        Chrono.Text = "180"

        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True


        Call Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0)

            Enonce.Text = ListView1.Items(i).Text

        End If


    End Sub
    'CODE DU BOUTON REPONSE
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else

            item1 = ListView1.Items(i)

            Reponse.Text = item1.SubItems(1).Text

        End If


    End Sub

    'CODE DU TIMER
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and stored back, so "180" becomes "179".
        Chrono.Text -= 1

        ' Stopping here keeps the countdown from going negative.
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If

    End Sub



End Class

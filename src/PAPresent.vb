Public Class PAPresent
    Private textfile1 As String = "C:\SYVEBEX\Questionnaire\Primary\Present.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Private Sub PAPresent_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Reponse.Visible = False
        Enonce.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primary\Present.txt", "|")

        Timer1.Start()
        Chrono.Text = "180"

        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Randomize()

        ' The row index is Int(y * Rnd()), and Rnd is in [0, 1), so the index stays within 0 to y
        ' - 1. For example, y = 5 and Rnd = 0.99 give row 4.
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            'Récupération du nombre de lignes contenues dans ListView1

            y = ListView1.Items.Count

            'Alea sur le nombre total de lignes chargées dans le ListView1 à l aide de la fonction "Rnd()"
            i = CInt(Int((y * Rnd()) + 0))

            'Insére le texte de l'Enonce1 contenu dans le ListView1 via son sous indice(0) sous la variable i
            Consignes.Text = ListView1.Items(i).Text()

            'Récupérer la ligne correspondante via sa variable sous indice(i) correspondant à ListView1
            item1 = ListView1.Items(i)

            ' Insére un Enonce trouvé au sein de la variable item1 au niveau de enonce.text (contenu dans le reader)
            Enonce.Text = item1.SubItems(1).Text()
        End If

    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\STSHENGLISH\Questionnaire\Primaire\Present.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arr As New ArrayList
        Dim blnReturn As Boolean = False
        ' Any exception, including a missing file thrown by the StreamReader constructor, is
        ' swallowed here; the function then returns False and ListView1 keeps only the rows added
        ' so far.
        Try
            Dim sData As String = ""

            If Len(sPath) = 0 Then sPath = textfile1

            ' Add Item to Listview
            Dim dataArray() As String
            Dim itm As System.Windows.Forms.ListViewItem

            ' The separator argument is ignored, so lines are always split on "|".
            sSeperator = "|"

            Dim reader As New System.IO.StreamReader(sPath)

            ' Check if the file exists
            If System.IO.File.Exists(sPath) Then

                ' Add column headers to the ListView
                ListView1.View = View.Details

                ' Add gridlines
                ListView1.GridLines = True

                ' Select the entire row
                ListView1.FullRowSelect = True

                Do
                    ' Read the next line, Nothing at end of file
                    sData = reader.ReadLine()

                    ' ReadLine returns Nothing at end of file, and this guard keeps Split from
                    ' running on it.
                    If Not sData Is Nothing Then
                        ' Split the line
                        dataArray = sData.Split(sSeperator)
                        ' Add to listview
                        itm = New System.Windows.Forms.ListViewItem(dataArray)
                        ' Each row holds field 0 as the instruction, field 1 as the statement and
                        ' field 2 as the answer.
                        ListView1.Items.Add(itm)
                    End If

                Loop While Not sData Is Nothing

                'Close the reader
                reader.Close()
            End If
            blnReturn = True
        Catch ex As Exception
        End Try
        Return blnReturn
    End Function

    Private Sub BtnSuivant_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuivant.Click
        Timer1.Start()
        Chrono.Text = "180"
        ' The previous answer stays hidden until Answer is pressed again.
        Reponse.Visible = False
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If

        'Récupération du nombre de lignes contenues dans ListView1

        y = ListView1.Items.Count

        'Alea sur le nombre total de lignes chargées dans le ListView1 à l aide de la fonction "Rnd()"
        i = CInt(Int((y * Rnd()) + 0))

        'Insére le texte de l'Enonce1 contenu dans le ListView1 via son sous indice(0) sous la variable i
        Consignes.Text = ListView1.Items(i).Text()

        'Récupérer la ligne correspondante via sa variable sous indice(i) correspondant à ListView1
        item1 = ListView1.Items(i)

        ' Insére un Enonce trouvé au sein de la variable item1 au niveau de enonce.text (contenu dans le reader)
        Enonce.Text = item1.SubItems(1).Text()
    End Sub

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If
        ' Reuses the index from the last draw, so the answer always belongs to the statement on
        ' screen.
        item1 = ListView1.Items(i)
        Reponse.Text = item1.SubItems(2).Text()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text. With a 1000
        ' ms interval, 180 ticks make three minutes.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Me.Timer1.Stop()
        End If
    End Sub
End Class

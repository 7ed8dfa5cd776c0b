' Loads a pipe-separated file into ListView1 when the form opens, stops the general interface's
' music, stores a randomly chosen row in item1, and plays the sound whose path is in the first
' column of the tenth row. The buttons only make other controls visible.
Imports System.Media


Public Class Recherches
    Dim chemin As String
    ''' <summary>
    ''' Built once when the form is created, from chemin's value at that moment; Fill_TreeView uses
    ''' it when given an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\FichierSon.txt"
    Dim item1, item2 As ListViewItem
    Dim i As Integer

    Private Sub Recherches_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\FichierSon.txt")

        Randomize()
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop() ' Arrete la Musique de l'interface GENERALE 

        'Generation aléatoire de nombres 
        i = ListView1.Items.Count
        ' Rnd() returns a value in [0,1), so with 12 rows i falls in 0..11.
        i = Int(i * (Rnd() + 0))

        item1 = ListView1.Items.Item(i)


        ' Needs at least ten rows; SubItems(0) holds the row's own text, the first field of the
        ' tenth line.
        Dim RelechonSon As New SoundPlayer("" & ListView1.Items.Item(9).SubItems(0).Text & "")
        RelechonSon.Play()

    End Sub

    ''' <summary>
    ''' Returns True once reading ends; any exception is caught, leaving the initial False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sInput As String = ""
        Dim itemX As ListViewItem
        Dim DataIn As System.IO.StreamReader
        Dim tmpArry() As String
        Dim mcol As New ArrayList
        Fill_TreeView = False
        Try
            If Len(sPath) = 0 Then _
            sPath = textfile1
            sSeperator = "|"
            ' The reader opens before the Exists check, so a missing file throws here and the
            ' result stays False.
            DataIn = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then



                ' SET PROPERTIES OF LISTVIEW - THAT'S IT.
                '=============================================
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                '=============================================


                Do

                    sInput = DataIn.ReadLine()
                    If Not sInput Is Nothing Then
                        tmpArry = sInput.Split(sSeperator)
                        ' The first field becomes the item text and the rest become subitems:
                        ' "a.wav|Chat" gives Text "a.wav" and SubItems(1) "Chat".
                        itemX = New ListViewItem(tmpArry)

                        ListView1.Items.Add(itemX)
                    End If
                Loop Until sInput Is Nothing
                DataIn.Close()
            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try
    End Function

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
C1RechercheDefinition.Visible = True
    End Sub

    Private Sub BtnRechercheGenerale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRechercheGenerale.Click
RechercheGenerale.Visible = True
    End Sub

    Private Sub BtnDefInfo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefInfo.Click
BepcDefInfo.Visible = True
    End Sub
End Class

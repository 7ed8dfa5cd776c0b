' Loads a pipe-separated catalogue of objects into list views and a filter box, then lets the user
' narrow the rows by typing or by picking a category. It then shows the chosen object's two names
' and three pictures and plays its two sounds. The file is read once into ChoixObjet when the form
' is constructed, and Load fills ListView1 and ListView2 from the same path and seeds Colonne1.
' Both Colonne1 handlers rebuild ListView1 from ChoixObjet, and selecting a row in ListView1 feeds
' the labels, images and sound players. Each catalogue line is expected to carry at least eight
' fields, indexed 0 to 7.
Option Explicit On

Public Class Recherche

    ''' <summary>
    ''' chemin is not assigned anywhere in this class, so in every concatenation below it adds
    ''' nothing and each path starts with the backslash.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Maternelle\ChoixObjet.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Maternelle\ChoixObjet.txt"
    ''' <summary>
    ''' Read as a field initializer, so the file is loaded when the form object is created, before
    ''' Load runs; if it cannot be read, the exception escapes construction. Later filtering works
    ''' on this snapshot, not on the rows currently shown in the list views.
    ''' </summary>
    Dim ChoixObjet() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Maternelle\ChoixObjet.txt")
    ''' <summary>
    ''' Class-level index; every For loop below declares its own i, so only the read in Load and the
    ''' Colonne1 selection handler touch this field.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim sapi

    Private Sub Recherche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Both fill calls read the same catalogue; their Boolean results are ignored, so a failed
        ' read simply leaves that list view empty.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Maternelle\ChoixObjet.txt", "|")

        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Maternelle\ChoixObjet.txt", "|")

        ' Fixed category words in French and English come first, with "fruit" added twice, and the
        ' first field of each catalogue line is appended after them, so the box can hold repeats.
        Colonne1.Items.Add("fruit")
        Colonne1.Items.Add("école")
        Colonne1.Items.Add("légume")
        Colonne1.Items.Add("épice")
        Colonne1.Items.Add("village")
        Colonne1.Items.Add("maison")
        Colonne1.Items.Add("champ")
        Colonne1.Items.Add("couleur")

        Colonne1.Items.Add("auto-école")
        Colonne1.Items.Add("tic")
        Colonne1.Items.Add("sentiment")
        Colonne1.Items.Add("aliment")
        Colonne1.Items.Add("nourriture")
        Colonne1.Items.Add("transport")
        Colonne1.Items.Add("marché")
        Colonne1.Items.Add("famille")
        Colonne1.Items.Add("animaux")

        Colonne1.Items.Add("family")
        Colonne1.Items.Add("market")
        Colonne1.Items.Add("fruit")
        Colonne1.Items.Add("school")
        Colonne1.Items.Add("vegetable")
        Colonne1.Items.Add("spice")
        Colonne1.Items.Add("house")
        Colonne1.Items.Add("field")
        Colonne1.Items.Add("color")
        Colonne1.Items.Add("driving school")
        Colonne1.Items.Add("ict")
        Colonne1.Items.Add("food")
        Colonne1.Items.Add("animals")

        Dim ligne As String
        Dim lesmots() As String
        For Each ligne In ChoixObjet
            lesmots = Split(ligne, "|")
            ' i is still 0 here, so each pass reads the first row of ListView1, which requires at
            ' least one row to exist.
            item1 = ListView1.Items(i)
            Colonne1.Items.Add(lesmots(0))
        Next

        ' Rows alternate colours by position: even indices 0, 2, 4 get NavajoWhite and odd ones
        ' get GreenYellow. The same striping is reapplied after every rebuild.
        With ListView1
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Returns True once the file has been read into ListView1, and False when any exception is
    ''' raised; the exception itself is discarded. Each line becomes one row whose cells are the
    ''' line's fields in order.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ArbreListe As New ArrayList
        Dim bSucceeded As Boolean = False
        Dim sLine As String
        Try
            sLine = ""
            ' An empty path falls back to textfile1, and the separator argument is then
            ' overwritten, so callers cannot change it.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file already throws
            ' here and ends in the Catch, returning False.
            Dim objReader As New System.IO.StreamReader(sPath)

            Dim Lv As ListViewItem
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Reads until ReadLine returns Nothing at end of file; every non-null line, even
                ' an empty one, adds a row.
                Do
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        Dim parts = sLine.Split(sSeperator)
                        Lv = New ListViewItem(parts)
                        ListView1.Items.Add(Lv)
                    End If
                    If Not sLine Is Nothing Then
                        Continue Do
                    End If
                    Exit Do
                Loop
                objReader.Close()
            End If

            bSucceeded = True
        Catch ex As Exception

        End Try
        Return bSucceeded
    End Function

    ''' <summary>
    ''' Same routine as Fill_TreeView, but it targets ListView2 and falls back to textfile2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim ArbreListe As New ArrayList
        Dim bSucceeded As Boolean = False
        Dim sLine As String
        Try
            sLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            Dim objReader As New System.IO.StreamReader(sPath)

            Dim Lv As ListViewItem
            If System.IO.File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine
                    If Not sLine Is Nothing Then
                        Dim parts = sLine.Split(sSeperator)
                        Lv = New ListViewItem(parts)
                        ListView2.Items.Add(Lv)
                    End If
                    If Not sLine Is Nothing Then
                        Continue Do
                    End If
                    Exit Do
                Loop
                objReader.Close()
            End If

            bSucceeded = True
        Catch ex As Exception

        End Try
        Return bSucceeded
    End Function

    Private Sub Colonne1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.SelectedIndexChanged
        ' Stores the picked index in the field i; the loops below use their own local i.
        i = Colonne1.SelectedIndex
        ListView1.Items.Clear()

        Dim ligne As String
        Dim lesmots() As String

        For Each ligne In ChoixObjet

            lesmots = Split(ligne, "|")

            ' Case-insensitive substring match on the first field: picking "école" keeps rows
            ' whose first field is "école" and also "auto-école", and an empty text matches every
            ' line. Fields 1 to 7 are copied into sub-items, so a matching line with fewer than
            ' eight fields throws.
            If lesmots(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim listenouv As New ListViewItem
                listenouv.Text = lesmots(0)
                listenouv.SubItems.Add(lesmots(1))
                listenouv.SubItems.Add(lesmots(2))
                listenouv.SubItems.Add(lesmots(3))
                listenouv.SubItems.Add(lesmots(4))
                listenouv.SubItems.Add(lesmots(5))
                listenouv.SubItems.Add(lesmots(6))
                listenouv.SubItems.Add(lesmots(7))

                ListView1.Items.Add(listenouv)
            End If
        Next
        With ListView1
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next i
        End With

        ListView1.Focus()

        'Fonction permettant de se positionner sur l'objet choisi dans la listview1
        For i As Integer = 0 To ListView1.Items.Count - 1
            ' Only rows whose first cell equals the box text exactly, case included, are selected.
            ' Setting Selected raises ListView1_SelectedIndexChanged, which plays the sounds.
            If ListView1.Items(i).SubItems(0).Text = Colonne1.Text Then
                ListView1.Items(i).Selected = True
            Else
                ListView1.Items(i).Selected = False
            End If
        Next i
    End Sub


    ''' <summary>
    ''' Refreshes the labels and images for the first selected row without playing sound; the
    ''' selection handler below does the same and adds the sounds.
    ''' </summary>
    Private Sub ListView1_clic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim lstitem As ListViewItem
            lstitem = ListView1.SelectedItems.Item(0)
            ' Sub-item 1 feeds NomObjet, sub-item 5 feeds NameObject, and sub-items 2 to 4 are
            ' handed to RemplacerImage for the three image targets.
            NomObjet.Text = lstitem.SubItems(1).Text
            NameObject.Text = lstitem.SubItems(5).Text
            RemplacerImage(Image1, lstitem.SubItems(2).Text)
            RemplacerImage(Image2, lstitem.SubItems(3).Text)
            RemplacerImage(Image3, lstitem.SubItems(4).Text)
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            Dim lstitem As ListViewItem
            lstitem = ListView1.SelectedItems.Item(0)
            NomObjet.Text = lstitem.SubItems(1).Text
            NameObject.Text = lstitem.SubItems(5).Text
            RemplacerImage(Image1, lstitem.SubItems(2).Text)
            RemplacerImage(Image2, lstitem.SubItems(3).Text)
            RemplacerImage(Image3, lstitem.SubItems(4).Text)

            ' PlaySync blocks the form until the first sound finishes, so the second sound (field
            ' 7) starts only afterwards and then plays asynchronously. Wrapping the path in empty
            ' strings leaves it unchanged.
            Dim monSon As New System.Media.SoundPlayer("" & lstitem.SubItems(6).Text & "")
            monSon.PlaySync()

            Dim monSonNom As New System.Media.SoundPlayer("" & lstitem.SubItems(7).Text & "")
            monSonNom.Play()

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 with the same filter as the selection handler on every text change, but
    ''' does not select any row.
    ''' </summary>
    Private Sub Colonne1_textchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.TextChanged
        ListView1.Items.Clear()

        Dim ligne As String
        Dim lesmots() As String

        For Each ligne In ChoixObjet

            lesmots = Split(ligne, "|")

            If lesmots(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim listenouv As New ListViewItem
                listenouv.Text = lesmots(0)
                listenouv.SubItems.Add(lesmots(1))
                listenouv.SubItems.Add(lesmots(2))
                listenouv.SubItems.Add(lesmots(3))
                listenouv.SubItems.Add(lesmots(4))
                listenouv.SubItems.Add(lesmots(5))
                listenouv.SubItems.Add(lesmots(6))
                listenouv.SubItems.Add(lesmots(7))

                ListView1.Items.Add(listenouv)
            End If
        Next
        With ListView1
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next i
        End With

    End Sub

    ''' <summary>
    ''' Clicking the label replays field 6, the sound played first on selection; NameObject_Click
    ''' does the same with field 7. Nothing happens when no row is selected.
    ''' </summary>
    Private Sub NomObjet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomObjet.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim lstitem As ListViewItem
            lstitem = ListView1.SelectedItems.Item(0)

            Dim monSonNom As New System.Media.SoundPlayer("" & lstitem.SubItems(6).Text & "")
            monSonNom.Play()
        End If
    End Sub


    Private Sub NameObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameObject.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim lstitem As ListViewItem
            lstitem = ListView1.SelectedItems.Item(0)

            Dim monSonNom As New System.Media.SoundPlayer("" & lstitem.SubItems(7).Text & "")
            monSonNom.Play()
        End If
    End Sub

End Class

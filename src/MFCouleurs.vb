Imports System.IO

Imports System.Media.SoundPlayer
Imports System.Windows.Forms

''' <summary>
''' Colour picker form. Each line of ChoixCouleurs.txt must have at least 8 pipe fields: 0 search
''' name, 1 and 5 the two displayed names, 2 to 4 image paths, 6 and 7 sound paths for the names in
''' fields 1 and 5.
''' </summary>
Public Class MFCouleurs
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Maternelle\ChoixCouleurs.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Maternelle\ChoixCouleurs.txt"
    ''' <summary>
    ''' Field initializers run in order at construction, so chemin is still Nothing here and the
    ''' path starts with "\", rooted at the current drive. A missing file throws here, before Load,
    ''' and the form is never created.
    ''' </summary>
    Dim ChoixCouleurs() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Maternelle\ChoixCouleurs.txt")
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim sapi

    Private Sub MFCouleurs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Maternelle\ChoixCouleurs.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Maternelle\ChoixCouleurs.txt", "|")

        For Each ligne As String In ChoixCouleurs
            Dim champs() As String
            champs = Split(ligne, "|")

            ' i is still 0 here, so ListView1 must already hold at least one row from
            ' Fill_TreeView; an empty or unreadable file throws in Load.
            item1 = ListView1.Items(i)
            Colonne1.Items.Add(champs(0))

        Next ligne

        With ListView1
            ' This i is local to the loop and leaves the field i unchanged. Colours are reapplied
            ' after every refill because new rows have default colours.
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next
        End With

    End Sub
    Private Function Fill_TreeView(Optional ByVal sPath As String = _
        "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSubItems() As String

        Dim myArrayList As ArrayList = New ArrayList
        ' Used to work out if the subroutine has executed succesfully 
        Dim bResult As Boolean = False

        Try
            ' Declare some variables 
            Dim lvwLine As ListViewItem
            Dim sReader As System.IO.StreamReader
            Dim sLine As String = ""
            ' we are assuming that sepertor is | the pipe 
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is ignored; the split is always on the pipe.
            sSeperator = "|"
            ' Open our file up for reading 
            sReader = New System.IO.StreamReader(sPath)
            ' If the text file exists then  
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Read through each line 
                Do
                    sLine = sReader.ReadLine()

                    ' if the line is not blank or if the value of the text file line is not nothing 
                    If Not sLine Is Nothing Then
                        ' Split our string by the | 
                        sSubItems = sLine.Split(CChar(sSeperator))
                        ' Add our text file line to the array 
                        lvwLine = New ListViewItem(sSubItems)
                        ' Add our line to the listview 
                        Me.ListView1.Items.Add(lvwLine)
                    End If
                    ' When we have found a line that is nothing exit the loop 
                Loop Until sLine Is Nothing
                ' Close the reader 
                sReader.Close()
            End If
            ' Reached only when no exception was raised; the Load caller ignores the result.
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Same loader for ListView2, which stays hidden and is never cleared, so its rows keep file
    ''' order for index lookup.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = _
      "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sSubItems() As String

        Dim myArrayList As ArrayList = New ArrayList
        ' Used to work out if the subroutine has executed succesfully 
        Dim bResult As Boolean = False

        Try
            ' Declare some variables 
            Dim lvwLine As ListViewItem
            Dim sReader As System.IO.StreamReader
            Dim sLine As String = ""
            ' we are assuming that sepertor is | the pipe 
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            ' Open our file up for reading 
            sReader = New System.IO.StreamReader(sPath)
            ' If the text file exists then  
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                ' Read through each line 
                Do
                    sLine = sReader.ReadLine()

                    ' if the line is not blank or if the value of the text file line is not nothing 
                    If Not sLine Is Nothing Then
                        ' Split our string by the | 
                        sSubItems = sLine.Split(CChar(sSeperator))
                        ' Add our text file line to the array 
                        lvwLine = New ListViewItem(sSubItems)
                        ' Add our line to the listview 
                        Me.ListView2.Items.Add(lvwLine)
                    End If
                    ' When we have found a line that is nothing exit the loop 
                Loop Until sLine Is Nothing
                ' Close the reader 
                sReader.Close()
            End If
            bResult = True
        Catch ex As Exception
        End Try
        Return bResult
    End Function

    Private Sub Colonne1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.SelectedIndexChanged

        i = Colonne1.SelectedIndex
        ' Works only because ListView2 and Colonne1 both hold one entry per file line in file
        ' order and are never filtered, so the combo index is the file line index.
        item2 = ListView2.Items(i)
        NomObjet.Text = item2.SubItems(1).Text
        NameObject.Text = item2.SubItems(5).Text
        RemplacerImage(Image1, item2.SubItems(2).Text)
        RemplacerImage(Image2, item2.SubItems(3).Text)
        RemplacerImage(Image3, item2.SubItems(4).Text)

        ListView1.Items.Clear()

        For Each ligne As String In ChoixCouleurs
            Dim champs() As String
            champs = Split(ligne, "|")

            ' Case-insensitive substring match on field 0. Empty search text matches every row,
            ' and a line with fewer than 8 fields throws.
            If champs(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim ar As New ListViewItem
                ar.Text = champs(0)
                ar.SubItems.Add(champs(1))
                ar.SubItems.Add(champs(2))
                ar.SubItems.Add(champs(3))
                ar.SubItems.Add(champs(4))
                ar.SubItems.Add(champs(5))
                ar.SubItems.Add(champs(6))
                ar.SubItems.Add(champs(7))

                ListView1.Items.Add(ar)
            Else

            End If
        Next ligne

        With ListView1
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next
        End With


        ListView1.Focus()
        For y As Integer = 0 To ListView1.Items.Count - 1
            ' Exact, case-sensitive match, unlike the filter above, so a partial search text
            ' selects nothing.
            If ListView1.Items(y).SubItems(0).Text = Colonne1.Text Then
                ListView1.Items(y).Selected = True
            Else
                ListView1.Items(y).Selected = False
            End If
        Next


    End Sub

    ''' <summary>
    ''' Same display as on selection change, but without playing sounds.
    ''' </summary>
    Private Sub ListView1_clic(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' Retourne la ListViewItem actuellement sélectionnée
            Dim selectedItem As ListViewItem = ListView1.SelectedItems(0)

            ' Vous pouvez ensuite utiliser la propriété SubItems de selectedItem
            NomObjet.Text = selectedItem.SubItems(1).Text
            NameObject.Text = selectedItem.SubItems(5).Text
            RemplacerImage(Image1, selectedItem.SubItems(2).Text)
            RemplacerImage(Image2, selectedItem.SubItems(3).Text)
            RemplacerImage(Image3, selectedItem.SubItems(4).Text)

        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The Count check skips the deselection events raised while the search loops reset
        ' Selected.
        If ListView1.SelectedItems.Count > 0 Then
            ' Retourne la ListViewItem actuellement sélectionnée
            Dim selectedItem As ListViewItem = ListView1.SelectedItems(0)

            ' Vous pouvez ensuite utiliser la propriété SubItems de selectedItem
            NomObjet.Text = selectedItem.SubItems(1).Text
            NameObject.Text = selectedItem.SubItems(5).Text
            RemplacerImage(Image1, selectedItem.SubItems(2).Text)
            RemplacerImage(Image2, selectedItem.SubItems(3).Text)
            RemplacerImage(Image3, selectedItem.SubItems(4).Text)
            Dim sp As New System.Media.SoundPlayer("" & selectedItem.SubItems(6).Text & "")
            sp.PlaySync()
            Dim sp2 As New System.Media.SoundPlayer("" & selectedItem.SubItems(7).Text & "")
            sp2.Play()
        End If
    End Sub

    Private Sub Colonne1_textchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne1.TextChanged


        ListView1.Items.Clear()

        For Each ligne As String In ChoixCouleurs
            Dim champs() As String
            champs = Split(ligne, "|")

            If champs(0).ToLower.Contains(Colonne1.Text.ToLower) Then
                Dim ar As New ListViewItem
                ar.Text = champs(0)
                ar.SubItems.Add(champs(1))
                ar.SubItems.Add(champs(2))
                ar.SubItems.Add(champs(3))
                ar.SubItems.Add(champs(4))
                ar.SubItems.Add(champs(5))
                ar.SubItems.Add(champs(6))
                ar.SubItems.Add(champs(7))

                ListView1.Items.Add(ar)
            Else

            End If
        Next ligne

        With ListView1
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next
        End With


        Randomize()
        ' Rnd returns a value in [0, 1), so i runs from 0 to Count - 1. For example, 5 rows and
        ' Rnd 0.73 give i = 3.
        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        ListView1.Focus()
        For y As Integer = 0 To ListView1.Items.Count - 1
            ' Selects every row whose field 0 equals the randomly picked row's text, so duplicate
            ' names are all selected. Selecting raises ListView1.SelectedIndexChanged, which plays
            ' the sounds on each keystroke. With no matching rows the loop body never runs, so
            ' Items(i) is not read.
            If ListView1.Items(y).SubItems(0).Text = ListView1.Items(i).Text Then
                ListView1.Items(y).Selected = True
            Else
                ListView1.Items(y).Selected = False
            End If
        Next

    End Sub

    Private Sub NomObjet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NomObjet.Click
        If ListView1.SelectedItems.Count > 0 Then


            ' Retourne la ListViewItem actuellement sélectionnée
            Dim selectedItem As ListViewItem = ListView1.SelectedItems(0)


            ' Plays field 6, the sound for the name shown on this button.
            Dim sp As New System.Media.SoundPlayer("" & selectedItem.SubItems(6).Text & "")
            sp.Play()

        End If
    End Sub

    Private Sub NameObject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameObject.Click
        If ListView1.SelectedItems.Count > 0 Then

            ' Retourne la ListViewItem actuellement sélectionnée
            Dim selectedItem As ListViewItem = ListView1.SelectedItems(0)

            ' Vous pouvez ensuite utiliser la propriété SubItems de selectedItem
            Dim sp2 As New System.Media.SoundPlayer("" & selectedItem.SubItems(7).Text & "")
            sp2.Play()
        End If
    End Sub
End Class

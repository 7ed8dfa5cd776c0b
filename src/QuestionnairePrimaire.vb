' Keeps a list of eight-field records in a pipe-delimited text file, loads them into ListView1 for
' editing and writes them back on demand. Two more pipe-delimited files fill ListView2 and
' ListView3 and supply the choices offered by Colonne6 and Outils. The Colonne1 to Colonne8 inputs
' act as the editing buffer: selecting a row copies its fields into them, and Add or Modifier copy
' them back into a row. Add, Modifier and Delete change only the list in memory, and nothing
' reaches the file until Save rewrites it. Selecting a row disables Add until Save, Modifier or
' Delete enables it again.
Imports System.IO
Public Class QuestionnairePrimaire
    Dim chemin As String
    ''' <summary>
    ''' These paths are built once from chemin when the form is constructed, so a later value of
    ''' chemin does not change them; the Fill functions use them only when called with an empty
    ''' path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnairePrimaire.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt"
    ''' <summary>
    ''' These reads run as field initializers during form construction, before Load, so a missing
    ''' file makes ReadAllLines throw and the form cannot be created; the arrays are a snapshot
    ''' taken at that moment.
    ''' </summary>
    Dim Questionnaire As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt")
    Dim OutilsQuestionnaire As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnairePrimaire.txt")
    Dim MatiereQuestionnaire As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt")
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim sapi
    Private Sub QuestionnairePrimaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Each Fill call opens its file again instead of reusing the arrays above; a failure
        ' inside it is swallowed and leaves that list empty.
        Me.Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnairePrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Me.Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt", "|")
        'element photo
        Colonne3.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne4.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne5.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        ' Only the first field of each line becomes a choice, so a line "Math|x" adds "Math" to
        ' Colonne6; the loop below fills Outils from the tools file the same way.
        For Each val As String In MatiereQuestionnaire
            Dim words As String() = Split(val, "|")
            item3 = ListView3.Items(y)
            Colonne6.Items.Add(words(0))
        Next
        For Each val As String In OutilsQuestionnaire
            Dim words As String() = Split(val, "|")
            item2 = ListView2.Items(y)
            Outils.Items.Add(words(0))
        Next
        ' New records start with the text of Login on the Identification form in Colonne7 and the
        ' current date and time, as text, in Colonne8.
        Colonne7.Text = Identification.Login.Text
        Colonne8.Text = DateTime.Now

        With ListView1

            ' Stripes rows by index: row 0 NavajoWhite, row 1 GreenYellow, row 2 NavajoWhite
            ' again; it runs once at load, so rows added later keep the default colour.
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
    ''' Reads sPath line by line into ListView1, one row per line, and returns True only when no
    ''' exception occurred. Any separator passed in is overwritten with "|", and an empty path falls
    ''' back to textfile1. Exceptions are caught and discarded, so a caller sees only False and
    ''' whatever rows were added before the failure.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'LOAD LISTVIEW
        Dim sArray() As String
        Dim objArr As ArrayList = New ArrayList()
        Dim bRet As Boolean = False

        Try
            Dim lvi As ListViewItem
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader opens before the Exists check, so a missing file throws here, the
            ' function returns False, and the check below never sees a missing file.
            Dim in_file As New StreamReader(sPath)

            If (File.Exists(sPath)) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = in_file.ReadLine
                    If Not (line Is Nothing) Then
                        ' Each line must give eight fields in column order. A field containing "|"
                        ' shifts the later columns. A short line fills nothing when selected,
                        ' and makes the SubItems indexes in Modifier and Save throw.
                        sArray = line.Split(sSeperator)
                        ' The first split field becomes the row text and each later field a
                        ' subitem, so field n of the line ends up at SubItems(n).
                        lvi = New ListViewItem(sArray)

                        ListView1.Items.Add(lvi)
                    End If
                Loop Until line Is Nothing
                in_file.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView, but into ListView2, with textfile2 as the empty-path
    ''' fallback.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'LOAD LISTVIEW
        Dim sArray() As String
        Dim objArr As ArrayList = New ArrayList()
        Dim bRet As Boolean = False

        Try
            Dim lvi As ListViewItem
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            Dim in_file As New StreamReader(sPath)

            If (File.Exists(sPath)) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    line = in_file.ReadLine
                    If Not (line Is Nothing) Then
                        sArray = line.Split(sSeperator)
                        lvi = New ListViewItem(sArray)

                        ListView2.Items.Add(lvi)
                    End If
                Loop Until line Is Nothing
                in_file.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Same reading as Fill_TreeView, but into ListView3, with textfile3 as the empty-path
    ''' fallback.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        'LOAD LISTVIEW
        Dim sArray() As String
        Dim objArr As ArrayList = New ArrayList()
        Dim bRet As Boolean = False

        Try
            Dim lvi As ListViewItem
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            Dim in_file As New StreamReader(sPath)

            If (File.Exists(sPath)) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    line = in_file.ReadLine
                    If Not (line Is Nothing) Then
                        sArray = line.Split(sSeperator)
                        lvi = New ListViewItem(sArray)

                        ListView3.Items.Add(lvi)
                    End If
                Loop Until line Is Nothing
                in_file.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function
    ''' <summary>
    ''' Any selection change disables Add, including one that clears the selection. The first
    ''' selected row's eight fields are copied into Colonne1 to Colonne8 in column order, and the
    ''' three path fields are then used to show the pictures.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 AndAlso ListView1.SelectedItems.Item(0).SubItems.Count >= 8 Then
            Dim item As ListViewItem = ListView1.SelectedItems.Item(0)
            Colonne1.Text = item.Text
            Colonne2.Text = item.SubItems(1).Text
            Colonne3.Text = item.SubItems(2).Text
            Colonne4.Text = item.SubItems(3).Text
            Colonne5.Text = item.SubItems(4).Text
            Colonne6.Text = item.SubItems(5).Text
            Colonne7.Text = item.SubItems(6).Text
            Colonne8.Text = item.SubItems(7).Text
            ' A picture file moved or deleted since it was chosen leaves its box empty.
            AfficherImage(Image1, Colonne3.Text)
            AfficherImage(Image2, Colonne4.Text)
            AfficherImage(Image3, Colonne5.Text)
        End If
    End Sub

    ''' <summary>
    ''' Appends a row built from the eight inputs in the same column order that Save writes and
    ''' Fill_TreeView reads.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If ListView1.Items.Count = 0 Then
            With ListView1.Items.Add(Colonne1.Text)
                .SubItems.Add(Colonne2.Text)
                .SubItems.Add(Colonne3.Text)
                .SubItems.Add(Colonne4.Text)
                .SubItems.Add(Colonne5.Text)
                .SubItems.Add(Colonne6.Text)
                .SubItems.Add(Colonne7.Text)
                .SubItems.Add(Colonne8.Text)
            End With
        Else
            With ListView1.Items.Add(Colonne1.Text)
                .SubItems.Add(Colonne2.Text)
                .SubItems.Add(Colonne3.Text)
                .SubItems.Add(Colonne4.Text)
                .SubItems.Add(Colonne5.Text)
                .SubItems.Add(Colonne6.Text)
                .SubItems.Add(Colonne7.Text)
                .SubItems.Add(Colonne8.Text)
            End With
        End If
        ' The text inputs are cleared and the three picture paths and the timestamp are reset;
        ' Colonne6 and Colonne7 are left as they are, so the next record starts with the same
        ' values.
        Colonne1.Text = ""
        Colonne2.Text = ""
        Colonne3.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne4.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne5.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne8.Text = DateTime.Now
    End Sub

    ''' <summary>
    ''' Rewrites textfile1 entirely from ListView1, one "|"-joined line per row in the column order
    ''' Fill_TreeView reads back, so rows removed from the list disappear from the file. ListView2
    ''' and ListView3 are never written.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        BtnAdd.Enabled = True
        Dim lignes As New List(Of String)
        Dim item As ListViewItem
        For Each item In Me.ListView1.Items
            lignes.Add(item.Text & "|" & _
                    item.SubItems(1).Text & "|" & item.SubItems(2).Text & _
                    "|" & item.SubItems(3).Text & "|" & item.SubItems(4).Text & _
                    "|" & item.SubItems(5).Text & "|" & item.SubItems(6).Text & "|" & item.SubItems(7).Text)
        Next
        File.WriteAllLines(textfile1, lignes)
    End Sub

    ''' <summary>
    ''' Overwrites the first selected row in place from the inputs; the change reaches the file only
    ''' on Save. With nothing selected, no row changes, but the inputs are still reset below.
    ''' </summary>
    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then

            Dim item As ListViewItem = ListView1.SelectedItems.Item(0)
            With item
                .Text = Colonne1.Text
                .SubItems(1).Text = Colonne2.Text
                .SubItems(2).Text = Colonne3.Text
                .SubItems(3).Text = Colonne4.Text
                .SubItems(4).Text = Colonne5.Text
                .SubItems(5).Text = Colonne6.Text
                .SubItems(6).Text = Colonne7.Text
                .SubItems(7).Text = Colonne8.Text
            End With
        End If

        Colonne1.Text = ""
        Colonne2.Text = ""
        Colonne3.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne4.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne5.Text = chemin & "\SYVEBEX\Images\LOGOS ZALLAZA2.ico"
        Colonne8.Text = DateTime.Now
    End Sub

    ''' <summary>
    ''' Removes only the first selected row from the list; the file keeps that row until Save
    ''' rewrites it.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If ListView1.SelectedItems.Count > 0 Then
            Dim lstitm As ListViewItem = ListView1.SelectedItems.Item(0)
            lstitm.Remove()
        End If
        BtnAdd.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs on Click, whatever the name says. On OK the chosen path replaces Colonne3 and is passed
    ''' to RemplacerImage with Image1; on cancel both stay as they were.
    ''' </summary>
    Private Sub Colonne3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne3.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Colonne3.Text = OpenFileDialog1.FileName
            RemplacerImage(Image1, Colonne3.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same as for Colonne3, using OpenFileDialog2 and Image2.
    ''' </summary>
    Private Sub Colonne4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne4.Click
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Colonne4.Text = OpenFileDialog2.FileName
            RemplacerImage(Image2, Colonne4.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same as for Colonne3, using OpenFileDialog3 and Image3.
    ''' </summary>
    Private Sub Colonne5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne5.Click
        If OpenFileDialog3.ShowDialog = Windows.Forms.DialogResult.OK Then
            Colonne5.Text = OpenFileDialog3.FileName
            RemplacerImage(Image3, Colonne5.Text)
        End If
    End Sub

End Class

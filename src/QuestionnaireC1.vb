' Lets the user browse and edit a '|'-delimited questionnaire list with eight fields per row, next
' to two more files whose first fields fill the Colonne6 and Outils item lists. The three files
' are read once when the form is built and again on Load, where each line becomes a row in
' ListView1, ListView2 or ListView3. Selecting a ListView1 row copies its fields into the Colonne1
' to Colonne8 boxes. Add, modify and delete change only the list in memory, and Save rewrites the
' questionnaire file from that list. Picture paths in Colonne3 to Colonne5 are chosen by clicking
' those boxes.
Imports System.IO
Imports System.Environment
Imports Microsoft.Win32
Imports System.Security

Public Class QuestionnaireC1

    Dim chemin As String
    ''' <summary>
    ''' The three paths are built once, when the form is constructed, from whatever chemin holds at
    ''' that moment. Load and the reset steps build their own paths from chemin each time they run.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnaireC1.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt"

    ''' <summary>
    ''' These are read eagerly as field initializers, so all three files must exist before the form
    ''' is created. File.ReadAllLines throws on a missing file, and the form is then never shown.
    ''' </summary>
    Dim aa() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt")
    Dim OutilsQuestionnaireC1() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnaireC1.txt")
    Dim MatiereQuestionnaireC1() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt")

    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem

    Dim sapi
    Private Sub QuestionnaireC1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Load ignores each Fill_TreeView result, so a file that cannot be opened just leaves that
        ' list empty.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnaireC1.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt")

        ' The picture boxes start on the default icon path, and the add and modify handlers put
        ' this same value back after each use.
        Colonne3.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
        Colonne4.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
        Colonne5.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"

        ' Only the first '|' field of each line becomes a choice, so a line "Maths|x" adds "Maths"
        ' to Colonne6's items.
        For Each ligne As String In MatiereQuestionnaireC1
            Dim Mat() As String = Split(ligne, "|")
            item3 = ListView3.Items.Item(y)
            Colonne6.Items.Add(Mat(0))

        Next

        For Each lign As String In OutilsQuestionnaireC1
            Dim Outil() As String = Split(lign, "|")
            item2 = ListView2.Items.Item(y)
            Outils.Items.Add(Outil(0))

        Next

        ' Colonne7 gets the login text from the Identification form. After an add or modify it
        ' keeps this value, while Colonne8 gets a fresh timestamp.
        Colonne7.Text = Identification.Login.Text

        Colonne8.Text = CStr(Date.Now)
        ' Even-indexed rows get NavajoWhite and odd ones GreenYellow. This colouring runs only
        ' here, so rows added later keep the default background.
        With ListView1
            For i As Integer = 0 To .Items.Count - 1
                If i Mod 2 = 0 Then
                    .Items(i).BackColor = Color.NavajoWhite
                Else
                    .Items(i).BackColor = Color.GreenYellow
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Each line read becomes one ListView1 row: the first '|' field is the row text and the rest
    ''' become subitems, so "a|b|c" gives text "a" with subitems "b" and "c". A blank line gives a
    ''' one-field row with empty text. Returns True only if no exception occurred.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim alLines As New ArrayList()
        Dim bSuccess As Boolean = False
        Dim sBuffer As String = ""
        Dim item As ListViewItem
        Dim columns() As String

        Try
            Dim sr As StreamReader

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' Whatever separator is passed is replaced, so splitting always uses '|'.
            sSeperator = "|"

            ' The reader is opened before the File.Exists check, so a missing file throws here and
            ' lands in the Catch. The method then returns False and leaves ListView1 unchanged.
            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ' Details view is needed for the subitems to appear as columns.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sBuffer = sr.ReadLine

                    If sBuffer IsNot Nothing Then

                        ' Every line must split into eight fields. Shorter rows load, but
                        ' selecting one fills nothing, and modifying or saving it throws.
                        columns = sBuffer.Split(CChar(sSeperator))

                        item = New ListViewItem(columns)
                        ListView1.Items.Add(item)
                    End If

                Loop While sBuffer IsNot Nothing

                sr.Close()

            End If

            bSuccess = True

        Catch ex As Exception

        End Try

        Return bSuccess

    End Function

    ''' <summary>
    ''' Reads the same way as Fill_TreeView, but into ListView2, with textfile2 as the fallback for
    ''' an empty path.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim alLines As New ArrayList()
        Dim bSuccess As Boolean = False
        Dim sBuffer As String = ""
        Dim item As ListViewItem
        Dim columns() As String

        Try
            Dim sr As StreamReader

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sBuffer = sr.ReadLine

                    If sBuffer IsNot Nothing Then

                        columns = sBuffer.Split(CChar(sSeperator))

                        item = New ListViewItem(columns)
                        ListView2.Items.Add(item)
                    End If

                Loop While sBuffer IsNot Nothing

                sr.Close()

            End If

            bSuccess = True

        Catch ex As Exception

        End Try

        Return bSuccess

    End Function

    ''' <summary>
    ''' Reads the same way as Fill_TreeView, but into ListView3, with textfile3 as the fallback for
    ''' an empty path.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim alLines As New ArrayList()
        Dim bSuccess As Boolean = False
        Dim sBuffer As String = ""
        Dim item As ListViewItem
        Dim columns() As String

        Try
            Dim sr As StreamReader

            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"

            sr = New StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sBuffer = sr.ReadLine

                    If sBuffer IsNot Nothing Then

                        columns = sBuffer.Split(CChar(sSeperator))

                        item = New ListViewItem(columns)
                        ListView3.Items.Add(item)
                    End If

                Loop While sBuffer IsNot Nothing

                sr.Close()

            End If

            bSuccess = True

        Catch ex As Exception

        End Try

        Return bSuccess

    End Function

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Any selection change, including clearing the selection, disables Add until Save, Modify
        ' or Delete enables it again.
        BtnAdd.Enabled = False
        If Me.ListView1.SelectedItems.Count > 0 AndAlso Me.ListView1.SelectedItems.Item(0).SubItems.Count >= 8 Then
            Dim SelectedItem As ListViewItem = Me.ListView1.SelectedItems.Item(0)

            ' Fields map by position: subitem n goes to Colonne n+1, the same order BtnSave writes
            ' them in.
            Colonne1.Text = SelectedItem.Text
            Colonne2.Text = SelectedItem.SubItems(1).Text
            Colonne3.Text = SelectedItem.SubItems(2).Text
            Colonne4.Text = SelectedItem.SubItems(3).Text
            Colonne5.Text = SelectedItem.SubItems(4).Text
            Colonne6.Text = SelectedItem.SubItems(5).Text
            Colonne7.Text = SelectedItem.SubItems(6).Text
            Colonne8.Text = SelectedItem.SubItems(7).Text
            ' A picture file moved or deleted since it was chosen leaves its box empty.
            AfficherImage(Image1, Colonne3.Text)
            AfficherImage(Image2, Colonne4.Text)
            AfficherImage(Image3, Colonne5.Text)


        End If
    End Sub
    ''' <summary>
    ''' Appends one row built from the eight boxes, and both branches below build the same row. The
    ''' new row exists only in memory until BtnSave writes the file.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd.Click


        If ListView1.Items.Count = 0 Then

            'Ajoute le nouvel element dans la colonne
            With ListView1.Items.Add(Colonne1.Text)
                'Ajoute la sous-colonne
                'Ajoutez autant que de colonnes dans un listview
                .SubItems.Add(Colonne2.Text)
                .SubItems.Add(Colonne3.Text)
                .SubItems.Add(Colonne4.Text)
                .SubItems.Add(Colonne5.Text)
                .SubItems.Add(Colonne6.Text)
                .SubItems.Add(Colonne7.Text)
                .SubItems.Add(Colonne8.Text)

            End With

        Else

            Dim item1 As ListViewItem

            item1 = ListView1.Items.Add(Colonne1.Text) 'ajoute une ligne
            item1.SubItems.Add(Colonne2.Text) 'colonne 2 de la ligne texte2
            item1.SubItems.Add(Colonne3.Text) 'colonne 3 de la ligne texte3
            item1.SubItems.Add(Colonne4.Text) 'colonne 4 de la ligne texte4
            item1.SubItems.Add(Colonne5.Text)
            item1.SubItems.Add(Colonne6.Text)
            item1.SubItems.Add(Colonne7.Text)
            item1.SubItems.Add(Colonne8.Text)

            item1 = Nothing

        End If

        ' The boxes are reset for the next entry: Colonne1 and Colonne2 are cleared, the picture
        ' paths go back to the default icon and Colonne8 gets a new timestamp. Colonne6 and
        ' Colonne7 keep their values.
        Colonne1.Text = ""
        Colonne2.Text = ""
        Colonne3.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
        Colonne4.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
        Colonne5.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"

        Colonne8.Text = CStr(Date.Now)

    End Sub


    ''' <summary>
    ''' Rewrites the whole questionnaire file from ListView1, one line per row. For example, the
    ''' fields Q1, t, p1, p2, p3, m, u, d are written as "Q1|t|p1|p2|p3|m|u|d". A '|' typed into a
    ''' box is written as it is, so on the next load that row splits into more than eight fields.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        BtnAdd.Enabled = True

        Dim lignes As New List(Of String)

        For Each ite As ListViewItem In ListView1.Items
            lignes.Add(ite.Text & "|" & ite.SubItems(1).Text & "|" & ite.SubItems(2).Text & "|" & ite.SubItems(3).Text & "|" & ite.SubItems(4).Text & "|" & ite.SubItems(5).Text & "|" & ite.SubItems(6).Text & "|" & ite.SubItems(7).Text)
        Next

        ' WriteAllLines replaces the file's contents, so rows deleted from the list also disappear
        ' from the file.
        File.WriteAllLines(textfile1, lignes)

    End Sub
    ''' <summary>
    ''' Overwrites the first selected row's eight fields with the box contents, in memory only. The
    ''' boxes are reset afterwards even when no row is selected, the same way BtnAdd resets them.
    ''' </summary>
    Private Sub BtnModifier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True

        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim SelectedItem As ListViewItem = Me.ListView1.SelectedItems.Item(0)
            SelectedItem.Text = Colonne1.Text
            SelectedItem.SubItems(1).Text = Colonne2.Text
            SelectedItem.SubItems(2).Text = Colonne3.Text
            SelectedItem.SubItems(3).Text = Colonne4.Text
            SelectedItem.SubItems(4).Text = Colonne5.Text
            SelectedItem.SubItems(5).Text = Colonne6.Text
            SelectedItem.SubItems(6).Text = Colonne7.Text
            SelectedItem.SubItems(7).Text = Colonne8.Text
        End If

        Colonne1.Text = ""
        Colonne2.Text = ""
        Colonne3.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
        Colonne4.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
        Colonne5.Text = chemin + "\SYVEBEX\Images\LOGOS CLEARNING2.ico"
        Colonne8.Text = CStr(Date.Now)
    End Sub
    ''' <summary>
    ''' Removes only the first selected row, and only from the list; the file keeps that row until
    ''' BtnSave runs.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        'Supprime un élément de la liste sur lequel nous avons cliqué.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim SelectedItem As ListViewItem = Me.ListView1.SelectedItems.Item(0)
            SelectedItem.Remove()
        End If
        BtnAdd.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs when Colonne3 is clicked, not when its text changes. Cancelling the dialog leaves the
    ''' path and picture unchanged; on OK the chosen path is stored and passed to RemplacerImage for
    ''' Image1.
    ''' </summary>
    Private Sub Colonne3_TextChanged(sender As Object, e As EventArgs) Handles Colonne3.Click

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            'Je lie le résultat de ma boite de dialogue à ma textebox1.
            Colonne3.Text = OpenFileDialog1.FileName

            RemplacerImage(Image1, Colonne3.Text)
        End If
    End Sub
    ''' <summary>
    ''' Works as the Colonne3 handler does, using OpenFileDialog2 and Image2.
    ''' </summary>
    Private Sub Colonne4_TextChanged(sender As Object, e As EventArgs) Handles Colonne4.Click

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            'Je lie le résultat de ma boite de dialogue à ma textebox1.
            Colonne4.Text = OpenFileDialog2.FileName

            RemplacerImage(Image2, Colonne4.Text)
        End If
    End Sub
    ''' <summary>
    ''' Works as the Colonne3 handler does, using OpenFileDialog3 and Image3.
    ''' </summary>
    Private Sub Colonne5_TextChanged(sender As Object, e As EventArgs) Handles Colonne5.Click



        If OpenFileDialog3.ShowDialog() = DialogResult.OK Then
            'Je lie le résultat de ma boite de dialogue à ma textebox1.
            Colonne5.Text = OpenFileDialog3.FileName

            RemplacerImage(Image3, Colonne5.Text)
        End If
    End Sub

End Class

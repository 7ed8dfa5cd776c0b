''' <summary>
''' Keeps a list of bank account managers in a ListView that is backed by a pipe-delimited text
''' file. On load, the form fills the list from the file, numbers the rows and prepares the entry
''' fields Colonne1–Colonne6 with the next number and today's date. Clicking a row copies its six
''' fields into those boxes and disables Add. Save, Delete and Modify turn Add back on. Add and
''' Modify write the boxes into the list and renumber it. Nothing reaches the disk until Save
''' rewrites the whole file.
''' </summary>
Public Class EpargneEnregistrementGestionnaire
    Dim chemin As String
    ''' <summary>
    ''' Computed once when the form is built, from chemin at that moment, which is Nothing here, so
    ''' the path starts at "\SYVEBEX".
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\ENTREPRISE\ListeGestionnaireComptebancaire.txt"
    Private i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Private Sub EpargneEnregistrementGestionnaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' The return value is ignored, so a missing or unreadable file just leaves the list empty.
        Call Fill_TreeView(chemin + "\SYVEBEX\ENTREPRISE\ListeGestionnaireComptebancaire.txt")

        Dim i As Integer
        ' Replaces whatever numbers came from the file with 1..n in display order; i + 1.ToString
        ' adds numerically before the result is turned back into text.
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString
        Next
        ' After the loop, i equals the row count, so three rows give "4": the number the next Add
        ' will use.
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = Date.Today
    End Sub

    ''' <summary>
    ''' Each line becomes one row: the first "|" field is the row text and the rest are subitems.
    ''' The function returns True only if reading finishes, and any exception is swallowed so it
    ''' returns False.
    ''' </summary>
    Private Function Fill_TreeView(Optional sPath As String = "ListeGestionnaireComptebancaire", Optional sSeperator As String = "|") As Boolean
        Dim MyArray As New ArrayList
        Fill_TreeView = False
        Try
            Dim sLine As String = ""

            ' An empty path falls back to the class-level file path.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is always replaced by "|", matching the format Save writes.
            sSeperator = "|"
            ' The reader is opened before the Exists check, so a missing file throws here and ends
            ' in the Catch with False.
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        Dim Arr = sLine.Split(CChar(sSeperator))

                        Dim Connection_Reseaux_Main = New ListViewItem(Arr)
                        ListView1.Items.Add(Connection_Reseaux_Main)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If
            Fill_TreeView = True
        Catch ex As Exception
        End Try


    End Function

    ''' <summary>
    ''' This runs on Click, not on selection change. It expects each row to have at least six
    ''' columns; a shorter line read from the file makes the SubItems indexing throw.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    ListView1.Click
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then
            Dim selectedItem As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = selectedItem.Text
            Colonne2.Text = selectedItem.SubItems(1).Text
            Colonne3.Text = selectedItem.SubItems(2).Text
            Colonne4.Text = selectedItem.SubItems(3).Text
            Colonne5.Text = selectedItem.SubItems(4).Text
            Colonne6.Text = selectedItem.SubItems(5).Text
        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Exit only happens after the user confirms with Yes.
        Dim result As DialogResult = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = System.Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If

    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim i As Integer

        ' This leaves Colonne1 at the current row count, but the renumbering after the insert
        ' corrects the new row to its position anyway.
        For i = 0 To ListView1.Items.Count - 1
            Colonne1.Text = i + 1.ToString
        Next
        If ListView1.Items.Count = 0 Then
            Dim item1 As ListViewItem = ListView1.Items.Add(Colonne1.Text)
            item1.SubItems.Add(Colonne2.Text)
            item1.SubItems.Add(Colonne3.Text)
            item1.SubItems.Add(Colonne4.Text)
            item1.SubItems.Add(Colonne5.Text)
            item1.SubItems.Add(Colonne6.Text)
            item1 = Nothing
        Else
            Dim itm As ListViewItem = ListView1.Items.Add(Colonne1.Text)
            itm.SubItems.Add(Colonne2.Text)
            itm.SubItems.Add(Colonne3.Text)
            itm.SubItems.Add(Colonne4.Text)
            itm.SubItems.Add(Colonne5.Text)
            itm.SubItems.Add(Colonne6.Text)
            itm = Nothing
        End If
        ' Renumbers every row, then sets Colonne1 to count+1 and clears the other boxes for the
        ' next entry.
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString
        Next
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = Date.Today
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""


    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True
        ' The file is overwritten, not appended, so the current list becomes the whole saved
        ' content.
        Dim x As New System.IO.StreamWriter(textfile1)
        For Each itm As ListViewItem In ListView1.Items
            ' Any "|" inside a value becomes "/", so reloading splits each line back into exactly
            ' six fields.
            x.WriteLine(itm.Text.Replace("|", "/") & "|" & itm.SubItems(1).Text.Replace("|", "/") & "|" & itm.SubItems(2).Text.Replace("|", "/") & "|" & itm.SubItems(3).Text.Replace("|", "/") & "|" & itm.SubItems(4).Text.Replace("|", "/") & "|" & itm.SubItems(5).Text.Replace("|", "/"))
        Next
        x.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim itm As ListViewItem = ListView1.SelectedItems(0)
            ' Only the first selected row is removed, and the remaining numbers keep their gaps
            ' until the next Add or Modify renumbers them.
            itm.Remove()
        End If
    End Sub


    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        Dim i As Integer

        If ListView1.SelectedItems.Count > 0 Then
            Dim itm As ListViewItem = ListView1.SelectedItems(0)
            ' Whatever the user typed in Colonne1 is overwritten by the renumbering below, so a
            ' row's number can't be edited.
            itm.Text = Colonne1.Text
            itm.SubItems(1).Text = Colonne2.Text
            itm.SubItems(2).Text = Colonne3.Text
            itm.SubItems(3).Text = Colonne4.Text
            itm.SubItems(4).Text = Colonne5.Text
            itm.SubItems(5).Text = Colonne6.Text
        End If
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString
        Next
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = Date.Today
        Colonne3.Text = ""
        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
    End Sub

End Class

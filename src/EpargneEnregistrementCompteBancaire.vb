''' <summary>
''' Loads three pipe-delimited text files (accounts, banks, managers) into ListView1, ListView2 and
''' ListView3, and lets the user edit the account rows through the seven Colonne inputs. The bank
''' and manager lists also fill the Colonne3 and Colonne6 combos, and picking an entry copies
''' columns from the matching ListView2 or ListView3 row into other inputs. Two files are read at
''' construction, and Load then fills the views before the combos. Add, Modifier and Delete change
''' ListView1 in memory only, and only BtnSave_Click writes the account file back.
''' </summary>
Public Class EpargneEnregistrementCompteBancaire
    Dim chemin As String
    ''' <summary>
    ''' These paths are built from chemin at construction. textfile1 is the fallback path for
    ''' Fill_TreeView and the file BtnSave_Click overwrites, while textfile2 and textfile3 are the
    ''' fallbacks for Fill_TreeView2 and Fill_TreeView3.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\ENTREPRISE\ListeComptebancaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\ENTREPRISE\ListeBanque.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\ENTREPRISE\ListeGestionnaireComptebancaire.txt"


    ''' <summary>
    ''' Field initializers run when the form is constructed, before Load, so these two files are
    ''' read then. A read error here arises outside the Try blocks of the fill functions.
    ''' </summary>
    Dim ListeBanque As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\ENTREPRISE\ListeBanque.txt")
    Dim ListeGestionnaireComptebancaire As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\ENTREPRISE\ListeGestionnaireComptebancaire.txt")
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem

    Private Sub EpargneEnregistrementCompteBancaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Text = My.Application.Info.AssemblyName
        ' Each fill call adds one ListView row per file line in file order, which the combo loops
        ' below depend on.
        Fill_TreeView(chemin & "\SYVEBEX\ENTREPRISE\ListeComptebancaire.txt", "|")
        Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\ENTREPRISE\ListeBanque.txt", "|")
        Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\ENTREPRISE\ListeGestionnaireComptebancaire.txt", "|")

        For Each Line As String In ListeBanque
            Dim linedatas() As String = Split(Line, "|")
            item1 = ListView2.Items(y)
            ' The third field of each bank line becomes a combo entry. ListeBanque and ListView2
            ' come from the same file in the same order, so combo index n matches ListView2 row n,
            ' which Colonne3_SelectedIndexChanged relies on.
            Colonne3.Items.Add(linedatas(2))
        Next
        For Each Line As String In ListeGestionnaireComptebancaire
            Dim linedatas() As String = Split(Line, "|")
            item1 = ListView3.Items(y)
            ' Same pairing here: Colonne6 index n matches ListView3 row n.
            Colonne6.Items.Add(linedatas(2))
        Next
        'indece 
        For i = 0 To ListView1.Items.Count - 1 Step 1
            ' With late binding, i + "1" converts the string to a number and adds, so rows are
            ' renumbered 1, 2, 3 and so on, replacing the first field read from the file.
            ListView1.Items(i).Text = i + 1.ToString
        Next i
        ' After the loop i equals the row count, so with 3 rows Colonne1 shows 4, the number the
        ' next added row would get.
        Colonne1.Text = i + 1.ToString

    End Sub
    ''' <summary>
    ''' Each line is split on "|", with the first field becoming the row text and the rest becoming
    ''' subitems. Returns True only when no exception was raised.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeComptebancaire.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpArray As ArrayList = New ArrayList
        Dim sData() As String
        Dim b_result As Boolean = False
        Try
            Dim sLine As String = ""
            'Acuure le chemin si un n'est  pas donné
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overridden, so the file is split on the pipe whatever the
            ' caller passes.
            sSeperator = "|"

            ' The reader opens before the Exists test, so a missing file throws here and reaches
            ' the Catch.
            Dim sr As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then
                        sData = sLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(sData)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If

            b_result = True
        Catch ex As Exception
            ' The message and the disabling of Save happen only when the file exists but could not
            ' be read. A missing file just returns False and leaves Save enabled.
            If System.IO.File.Exists(sPath) Then
                BtnSave.Enabled = False
                MessageBox.Show("Impossible de lire la liste des comptes : " & ex.Message, _
                                Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End Try
        Return b_result

    End Function
    ''' <summary>
    ''' Reads the same way as Fill_TreeView but into ListView3. Errors are swallowed and show only
    ''' as a False result.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeCategorieCharges.txt", _
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpArray As ArrayList = New ArrayList
        Dim sData() As String
        Dim b_result As Boolean = False
        Try
            Dim sLine As String = ""
            'Acuure le chemin si un n'est  pas donné
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            Dim sr As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then
                        sData = sLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(sData)
                        ListView3.Items.Add(lvi)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If

            b_result = True
        Catch ex As Exception

        End Try
        Return b_result

    End Function
    ''' <summary>
    ''' Reads the same way as Fill_TreeView but into ListView2. Errors are swallowed and show only
    ''' as a False result.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeTypesCharges.txt", _
   Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpArray As ArrayList = New ArrayList
        Dim sData() As String
        Dim b_result As Boolean = False
        Try
            Dim sLine As String = ""
            'Acuure le chemin si un n'est  pas donné
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            Dim sr As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If Not sLine Is Nothing Then
                        sData = sLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(sData)
                        ListView2.Items.Add(lvi)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If

            b_result = True
        Catch ex As Exception

        End Try
        Return b_result

    End Function
    ''' <summary>
    ''' Copies the clicked row's seven columns into the inputs for editing, so a row with fewer
    ''' columns throws. Add stays disabled until Save, Delete or Modifier enables it again.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        BtnAdd.Enabled = False

        If ListView1.SelectedItems.Count > 0 Then
            ' Return the first selected item.

            Dim item As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = item.Text
            Colonne2.Text = item.SubItems(1).Text
            Colonne3.Text = item.SubItems(2).Text
            Colonne4.Text = item.SubItems(3).Text
            Colonne5.Text = item.SubItems(4).Text
            Colonne6.Text = item.SubItems(5).Text
            Colonne7.Text = item.SubItems(6).Text

        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Result As DialogResult

        ' A Yes answer ends the whole application, not just this form.
        Result = MessageBox.Show("Veux-tu vraiment Quitter ?", _
                                 "System Down", _
                                 MessageBoxButtons.YesNo, _
                                 MessageBoxIcon.Question)
        If Result = DialogResult.Yes Then
            Application.Exit()
        End If

    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        Dim i As Integer

        ' Leaves Colonne1 at the current row count before the new row is added, but the
        ' renumbering below replaces that value in the list anyway.
        For i = 0 To ListView1.Items.Count - 1 Step 1
            Colonne1.Text = i + 1.ToString
        Next i
        If ListView1.Items.Count = 0 Then
            Dim items = ListView1.Items.Add(Colonne1.Text)
            items.SubItems.Add(Colonne2.Text)
            items.SubItems.Add(Colonne3.Text)
            items.SubItems.Add(Colonne4.Text)
            items.SubItems.Add(Colonne5.Text)
            items.SubItems.Add(Colonne6.Text)
            items.SubItems.Add(Colonne7.Text)
            items = Nothing
        Else
            Dim items = ListView1.Items.Add(Colonne1.Text)
            items.SubItems.Add(Colonne2.Text)
            items.SubItems.Add(Colonne3.Text)
            items.SubItems.Add(Colonne4.Text)
            items.SubItems.Add(Colonne5.Text)
            items.SubItems.Add(Colonne6.Text)
            items.SubItems.Add(Colonne7.Text)
            items = Nothing

        End If
        ' Renumbers every row and prefills Colonne1 with count plus one. With 2 rows before, the
        ' new row becomes 3 and Colonne1 shows 4.
        For i = 0 To ListView1.Items.Count - 1 Step 1
            ListView1.Items(i).Text = i + 1.ToString
        Next i
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = ""
        Colonne3.Text = ""

        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
        Colonne7.Text = ""
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True
        ' A StreamWriter opened with only a path overwrites the file, so the whole list is
        ' rewritten from ListView1. Each row needs seven columns or the write throws partway
        ' through.
        Dim writer As New IO.StreamWriter(textfile1)
        For Each item As ListViewItem In ListView1.Items
            ' Fields are joined by "|" in the same order Fill_TreeView splits them, so a saved
            ' file reloads with the same columns, apart from the renumbered first field.
            writer.WriteLine(item.Text & "|" & _
                             item.SubItems(1).Text & "|" & _
                             item.SubItems(2).Text & "|" & _
                             item.SubItems(3).Text & "|" & _
                             item.SubItems(4).Text & "|" & _
                             item.SubItems(5).Text & "|" & _
                             item.SubItems(6).Text)
        Next
        writer.Close()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            ' Return the first selected item.

            Dim item As ListViewItem = ListView1.SelectedItems(0)
            ' Only the first selected row is removed. Numbers are not recomputed until the next
            ' Add, Modifier or Load, and the file changes only on Save.
            item.Remove()
        End If
    End Sub
   
    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        Dim i As Integer
        If ListView1.SelectedItems.Count > 0 Then
            ' Return the first selected item.

            Dim item As ListViewItem = ListView1.SelectedItems(0)

            ' The typed Colonne1 value is stored, then replaced by the renumbering below.
            item.Text = Colonne1.Text
            item.SubItems(1).Text = Colonne2.Text
            item.SubItems(2).Text = Colonne3.Text
            item.SubItems(3).Text = Colonne4.Text
            item.SubItems(4).Text = Colonne5.Text
            item.SubItems(5).Text = Colonne6.Text
            item.SubItems(6).Text = Colonne7.Text

        End If
        For i = 0 To ListView1.Items.Count - 1 Step 1
            ListView1.Items(i).Text = i + 1.ToString
        Next i
        Colonne1.Text = i + 1.ToString
        Colonne2.Text = ""
        Colonne3.Text = ""

        Colonne4.Text = ""
        Colonne5.Text = ""
        Colonne6.Text = ""
        Colonne7.Text = ""
    End Sub
    Private Sub Colonne3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne3.SelectedIndexChanged
        ' SelectedIndex is -1 when the selection is cleared, hence the guard. The index maps to
        ' the ListView2 row of the same load order, whose columns 3 and 4 (zero-based) fill
        ' Colonne4 and Colonne5.
        i = Colonne3.SelectedIndex
        If i < 0 Then Exit Sub
        item2 = ListView2.Items(i)
        Colonne4.Text = item2.SubItems(3).Text
        Colonne5.Text = item2.SubItems(4).Text
    End Sub

    Private Sub Colonne6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Colonne6.SelectedIndexChanged
        ' Same mapping into ListView3: column 3 of the chosen manager row fills Colonne7.
        y = Colonne6.SelectedIndex
        If y < 0 Then Exit Sub
        item3 = ListView3.Items(y)
        Colonne7.Text = item3.SubItems(3).Text
    End Sub
End Class

' Loads pipe-separated rows from a text file into a three-column ListView when the form opens. The
' user edits rows through the Colonne1 to Colonne3 text boxes, and the save button writes every
' row back to the same file. Loading and saving share one format: one line per row, with fields
' joined by "|". Edits stay only in the ListView until saved, and the loader appends rows without
' clearing the list first.
Imports System.IO

Public Class OutilsQuestionnaireC1
    Dim chemin As String
    ''' <summary>
    ''' Computed once when the form instance is created, from chemin's value at that moment; the
    ''' save handler writes to this path, while the load handler builds the same path itself.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnaireC1.txt"
    Dim i As Integer
    Dim y As Integer
    Private Sub OutilsQuestionnaireC1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = My.Application.Info.AssemblyName
        Call Fill_TreeView1(chemin + "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnaireC1.txt")
        ' Prefills the third field with the current time, so a new row gets a timestamp by
        ' default.
        Colonne3.Text = DateTime.Now
    End Sub
    Private Sub MatriculeArticle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
   ''' <summary>
   ''' Returns True when reading finishes without an exception. Any exception is swallowed and
   ''' leaves the result False, because a Boolean set to Nothing is False, and rows added before the
   ''' failure stay in the list.
   ''' </summary>
   Private Function Fill_TreeView1(Optional ByVal sPath As String = "textfile1", Optional ByVal sSeperator As String = "|") As Boolean
    Dim aryArray As String()
    Dim aryFiles As New ArrayList
    Dim blrReturn As Boolean = Nothing
    Try
        Dim sLine As String = ""
        ' Only an empty argument falls back to textfile1; the default value is the literal text,
        ' not the field.
        If Len(sPath) = 0 Then sPath = textfile1
        ' The separator argument is always overridden, so callers cannot change it.
        sSeperator = "|"
        Dim objReader As StreamReader = New StreamReader(sPath)

        If System.IO.File.Exists(sPath) = True Then

            Me.ListView1.View = View.Details
            ListView1.GridLines = True
            ListView1.FullRowSelect = True

            Do
                sLine = objReader.ReadLine
                If Not sLine Is Nothing Then
                    ' Each field becomes one column: "A|B|C" gives item text A with subitems B and
                    ' C, and a line with more separators produces extra columns.
                    aryArray = sLine.Split(CChar(sSeperator))
                    Dim lviItem As New ListViewItem(aryArray)
                    ListView1.Items.Add(lviItem)
                End If
            Loop Until sLine Is Nothing
            objReader.Close()
        End If
        blrReturn = True
    Catch ex As Exception
    End Try

    Return blrReturn
End Function

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim result As DialogResult
        result = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo,
            MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If

    End Sub
    ''' <summary>
    ''' Handles Click and assumes the selected row has at least three columns, since SubItems(2)
    ''' throws for shorter rows.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem = Me.ListView1.SelectedItems(0)

            Colonne1.Text = lvi.Text
            Colonne2.Text = lvi.SubItems(1).Text
            Colonne3.Text = lvi.SubItems(2).Text

        End If
    End Sub
    Private Sub BtnExit_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim result As DialogResult
        result = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo,
            MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Application.Exit()
        End If

    End Sub
    Private Sub BtnAdd_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd2.Click
        If Me.ListView1.Items.Count = 0 Then
            Dim Items As ListViewItem = Me.ListView1.Items.Add(Colonne1.Text)
            Items.SubItems.Add(Colonne2.Text)
            Items.SubItems.Add(Colonne3.Text)
            Items = Nothing
        Else
            Dim Items As ListViewItem = Me.ListView1.Items.Add(Colonne1.Text)
            Items.SubItems.Add(Colonne2.Text)
            Items.SubItems.Add(Colonne3.Text)
            Items = Nothing
        End If
        ' Only the first field is cleared, so the second keeps its value for the next row, while
        ' the third gets a fresh timestamp.
        Colonne1.Text = ""
        Colonne3.Text = DateTime.Now
    End Sub

    Private Sub BtnSave_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave2.Click
        Dim lignes As New List(Of String)
        For Each Items As ListViewItem In Me.ListView1.Items
            ' Writes the format the loader reads and replaces the whole file. Only the first three
            ' columns are saved, and a field containing "|" reloads as two columns.
            lignes.Add(Items.Text + "|" + Items.SubItems(1).Text + "|" + Items.SubItems(2).Text)
        Next
        File.WriteAllLines(textfile1, lignes)

    End Sub
    Private Sub BtnDelete_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete2.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim IT As ListViewItem = Me.ListView1.SelectedItems(0)
            ' Removes only the first selected row, and the file keeps it until the next save.
            IT.Remove()
        End If
    End Sub

    Private Sub BtnModifier_Click2(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnModifier2.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim IT As ListViewItem = Me.ListView1.SelectedItems(0)
            ' Only the first column is replaced; the other columns keep their values.
            IT.Text = ""
            IT.Text = Colonne1.Text
        End If
    End Sub

End Class

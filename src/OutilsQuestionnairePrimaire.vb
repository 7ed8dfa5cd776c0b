' Keeps a pipe-separated text file of three-column rows in a ListView so the rows can be viewed,
' added, changed and deleted. On load, Fill_TreeView1 reads the file one row per line. The buttons
' change only the ListView, and BtnSave_Click2 overwrites the file with its contents. Colonne1 to
' Colonne3 are the edit fields shared by the selection, add and modify handlers.
Imports System.IO

Public Class OutilsQuestionnairePrimaire
    Dim chemin As String
    ''' <summary>
    ''' Built when the form is created, from chemin as it stands then. chemin is not assigned
    ''' anywhere in this class, so the path starts at \SYVEBEX.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnairePrimaire.txt"
    Dim i As Integer
    Dim y As Integer
    '------------------------------------------------------------------------------------------------------------------------------------
    ' but : Gestion des outils Questionnaire Primaire
    '------------------------------------------------------------------------------------------------------------------------------------

    Private Sub OutilsQuestionnairePrimaire_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window title is the assembly name, not a form-specific caption.
        Me.Text = My.Application.Info.AssemblyName
        'chargement des fichiers dans les listview
        Me.Fill_TreeView1(chemin + "\SYVEBEX\Questionnaire\Devoir\OutilsQuestionnairePrimaire.txt", "|")
        ' Fills the third field with the current date and time as text, so a new row gets a
        ' timestamp unless the user changes it.
        Me.Colonne3.Text = Date.Now

    End Sub

    Private Sub MatriculeArticle_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Returns True even when the file holds no lines. Returns False if anything throws, for
    ''' example when the file is missing, because the reader is opened before the File.Exists check.
    ''' The default value is only used when the argument is omitted; an empty string is replaced by
    ''' textfile1 instead.
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "textfile1", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sText As String
        Dim sLin As String
        Dim sTabsSlin() As String
        Dim oReadTextfile As StreamReader
        Dim aArray As New ArrayList
        Dim oListItem As ListViewItem

        Try

            sText = ""

            ' Check if path was specified, if not set default "textfile1"
            If Len(sPath) = 0 Then sPath = textfile1
            ' Overrides whatever separator the caller passed, so only "|" is ever used.
            sSeperator = "|"

            ' Open the textfile
            oReadTextfile = New StreamReader(sPath)

            ' If textfile exist, read it into treeview1
            If File.Exists(sPath) Then
                ' Full rowselect for the listview
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sText = oReadTextfile.ReadLine

                    If sText IsNot Nothing Then
                        ' Split the readed line into string array by the sSeperator char(s)
                        sTabsSlin = sText.Split(CType(sSeperator, Char))

                        ' Add the string array content to the listview
                        oListItem = New ListViewItem(sTabsSlin)
                        ListView1.Items.Add(oListItem)
                    End If
                Loop While sText IsNot Nothing
                oReadTextfile.Close()
            End If
            Return True
        Catch e As Exception
            Return False
        End Try
    End Function

    '------------------------------------------------------------------------------
    Private Sub BtnExit_Click(sender As Object, e As EventArgs)
        ' Asks for confirmation; only Yes ends the whole application.
        Dim result As DialogResult = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    'Loader une selection
    Private Sub listView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.Click

        ' Runs on a click. A row read from a line with fewer than three fields makes SubItems(1)
        ' or SubItems(2) throw.
        If (ListView1.SelectedItems.Count > 0) Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = item.Text

            Colonne2.Text = item.SubItems(1).Text
            Colonne3.Text = item.SubItems(2).Text
        End If
    End Sub


    Private Sub BtnExit_Click2(sender As Object, e As EventArgs)
        Dim result As DialogResult = MessageBox.Show("Veux-tu vraiment Quitter ?", "System Down", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub BtnAdd_Click2(sender As Object, e As EventArgs) Handles BtnAdd2.Click
        ' Both branches append the same three-cell row built from the edit fields.
        If (ListView1.Items.Count = 0) Then
            Dim item As ListViewItem
            item = ListView1.Items.Add(Colonne1.Text)
            item.SubItems.Add(Colonne2.Text)
            item.SubItems.Add(Colonne3.Text)
            item = Nothing  ' Release
        Else
            Dim item1 As ListViewItem
            item1 = ListView1.Items.Add(Colonne1.Text)
            item1.SubItems.Add(Colonne2.Text)
            item1.SubItems.Add(Colonne3.Text)
            item1 = Nothing 'nouveau release
        End If

        ' Colonne2 is left as it was, and Colonne3 is reset to the current time for the next row.
        Colonne1.Text = ""
        Colonne3.Text = Date.Now
    End Sub


    Private Sub BtnSave_Click2(sender As Object, e As EventArgs) Handles BtnSave2.Click

        Dim lignes As New List(Of String)
        Dim item As ListViewItem
        'boucle p preparer les lignes du fichier
        For Each item In ListView1.Items
            ' Writes the same "|" format that Fill_TreeView1 reads back. A field that contains "|"
            ' would come back as extra columns.
            lignes.Add(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(2).Text)
        Next
        ' Replaces the whole file with what the ListView shows.
        File.WriteAllLines(textfile1, lignes)
    End Sub
    'suppression
    Private Sub BtnDelete_Click2(sender As Object, e As EventArgs) Handles BtnDelete2.Click
        If (ListView1.SelectedItems.Count > 0) Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            ' Removes only the first selected row. The file is unchanged until the list is saved.
            item.Remove()
        End If
    End Sub

    Private Sub BtnModifier_Click2(sender As Object, e As EventArgs) Handles BtnModifier2.Click
        If (ListView1.SelectedItems.Count > 0) Then
            Dim item As ListViewItem = ListView1.SelectedItems(0)
            item.Text = Colonne1.Text
            ' The third cell is not updated from Colonne3, so the row keeps its stored date.
            item.SubItems(1).Text = Colonne2.Text
        End If

    End Sub
End Class

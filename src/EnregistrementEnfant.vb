Imports System.IO

Public Class EnregistrementEnfant
    Dim chemin As String
    ''' <summary>
    ''' Field initializers run when the form is created, while chemin is still Nothing. So textfile4
    ''' becomes the rooted path "\SYVEBEX\EnregistrerEnfant.txt" on the current drive, the same file
    ''' that the Load handler reads.
    ''' </summary>
    Dim textfile4 As String = chemin & "\SYVEBEX\EnregistrerEnfant.txt"
    ''' <summary>
    ''' i is shared by every renumbering loop. After each loop it holds the row count, which the
    ''' next line uses for Colonne1.
    ''' </summary>
    Dim i As Integer
    Dim item1 As ListViewItem
    Private Sub EnregistrementEnfant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName  ' charger l'affichage du nom de l'assembly
        Call Fill_TreeView(chemin & "\SYVEBEX\EnregistrerEnfant.txt", "|")
        For i = 0 To ListView1.Items.Count - 1
            ' 1.ToString() binds first, and adding i to the text "1" is numeric here, so rows are
            ' numbered 1, 2, 3 in list order.
            ListView1.Items(i).Text = i + 1.ToString()
        Next
        ' With 3 rows, i ends at 3 and Colonne1 shows 4, the next free number. With no rows it
        ' shows 1.
        Colonne1.Text = (i + 1.ToString())
    End Sub
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEX\EnregistrerEnfant.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayReadLine() As String
        Dim bSuccess As Boolean = False
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            ' The reader opens before the existence check. A missing file therefore throws here,
            ' and the method returns False through the Catch with the list left empty.
            Dim sRead As StreamReader = New StreamReader(sPath)
            'La lecture
            If System.IO.File.Exists(sPath) Then
                Dim li As ListViewItem
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    line = sRead.ReadLine
                    If Not line Is Nothing Then
                        ' Each |-separated field becomes a column, the first one as the row text.
                        ' The click and save handlers read three columns from every row.
                        arrayReadLine = line.Split(sSeperator)
                        li = New ListViewItem(arrayReadLine)
                        ListView1.Items.Add(li)
                    End If
                Loop Until line Is Nothing
                sRead.Close()
            End If
            bSuccess = True
        Catch ex As Exception

        End Try
        Return bSuccess
    End Function
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' BtnAdd stays off while a row is loaded into the fields. Save, Delete and Modifier turn
        ' it back on.
        BtnAdd.Enabled = False
        If ListView1.SelectedItems.Count > 0 Then
            Dim li As ListViewItem = ListView1.SelectedItems(0)
            Colonne1.Text = li.Text
            Colonne2.Text = li.SubItems(1).Text
            Colonne3.Text = li.SubItems(2).Text
        End If
    End Sub
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        With ListView1
            item1 = .Items.Add(Colonne1.Text)
            item1.SubItems.Add(Colonne2.Text)
            item1.SubItems.Add(Colonne3.Text)
            item1 = Nothing
        End With
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString()
        Next
        Colonne1.Text = (i + 1.ToString())
        Colonne2.Text = ""
        Colonne3.Text = ""
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BtnAdd.Enabled = True

        Dim writer As New StreamWriter(textfile4)
        Dim lvitem As ListViewItem

        For Each lvitem In ListView1.Items
            ' Only the first three columns are kept, and the file is overwritten with the list as
            ' it stands at the click.
            writer.WriteLine(lvitem.Text & "|" & lvitem.SubItems(1).Text & "|" & lvitem.SubItems(2).Text)
        Next
        writer.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim li As ListViewItem = ListView1.SelectedItems(0)
            ' Removal does not renumber. Deleting the second of three rows leaves 1 and 3 until
            ' the next add or modify.
            li.Remove()
        End If
    End Sub
    Private Sub BtnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifier.Click
        BtnAdd.Enabled = True
        If ListView1.SelectedItems.Count > 0 Then
            Dim li As ListViewItem = ListView1.SelectedItems(0)
            li.Text = Colonne1.Text
            li.SubItems(1).Text = Colonne2.Text
            li.SubItems(2).Text = Colonne3.Text
        End If
        For i = 0 To ListView1.Items.Count - 1
            ListView1.Items(i).Text = i + 1.ToString()
        Next
        Colonne1.Text = (i + 1.ToString())
        Colonne2.Text = ""
        Colonne3.Text = ""
    End Sub
End Class

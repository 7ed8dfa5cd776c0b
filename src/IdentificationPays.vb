' Loads a pipe-separated country file into a hidden ListView, with one row per line, and fills the
' ChoixPays list from a second file. Choosing an entry fetches the ListView row at the same index,
' so both files must list countries in the same order. That row's first four fields go to
' RemplacerImage for Image1 to Image4, and the next five fill Texte1 to Texte5.
Imports System.IO
Public Class IdentificationPays
    Dim textfile1 As String = "C:\SYVEBEX\Images\PaysDuMonde\IdentitePays.txt"
    ''' <summary>
    ''' This is read when the form is constructed, before Load runs, so a missing file fails at
    ''' creation.
    ''' </summary>
    Dim listePays As String() = System.IO.File.ReadAllLines("C:\SYVEBEX\Images\PaysDuMonde\ListePays.txt")
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem

    Private Sub IdentificationPays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' If loading fails, selection is disabled, but the list is still filled below.
        If Not Fill_TreeView1("C:\SYVEBEX\Images\PaysDuMonde\IdentitePays.txt", "|") Then
            MessageBox.Show("Impossible de lire le fichier des pays.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ChoixPays.Enabled = False
        End If
        For Each pays As String In listePays
            ChoixPays.Items.Add(pays)
        Next
        '---------------------------
        ListView1.Visible = False
        Masquer.Visible = True
        '---------------------------


    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Images\PaysDuMonde\IdentitePays.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim FillTreeView1 = False
        Dim arrList As New ArrayList
        Dim lvItemX As ListViewItem
        Try

            Dim line As String = ""
            Dim lstPath As String()

            If Len(sPath) = 0 Then sPath = textfile1


            sSeperator = "|"

            ' The reader opens before the existence check, so a missing file throws here, lands in
            ' the Catch, and the function returns False.
            Dim sR As New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    line = sR.ReadLine

                    If Not line Is Nothing Then
                        ' A line such as "a|b|c" gives three cells. The first becomes the item
                        ' text and the rest become SubItems 1 and 2.
                        lstPath = line.Split(sSeperator)
                        lvItemX = New ListViewItem(lstPath)
                        'ajoute a notre listview
                        ListView1.Items.Add(lvItemX)

                    End If
                Loop Until line Is Nothing

                sR.Close()
            End If

            ' This is reached only when nothing threw.
            FillTreeView1 = True
        Catch ex As System.Exception

        End Try

        Return FillTreeView1
    End Function

    Private Sub ChoixPays_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixPays.SelectedIndexChanged

        Masquer.Visible = False


        i = ChoixPays.SelectedIndex
        item1 = ListView1.Items(i)
        ' Column 0 is the row's Text. Concatenating with "" leaves it unchanged.
        RemplacerImage(Image1, "" + ListView1.Items(i).Text + "")
        '-----------------------

        RemplacerImage(Image2, "" + item1.SubItems(1).Text + "")

        RemplacerImage(Image3, "" + item1.SubItems(2).Text + "")

        RemplacerImage(Image4, "" + item1.SubItems(3).Text + "")

        ' Each line needs at least nine fields, or these SubItems lookups throw.
        Texte1.Text = item1.SubItems(4).Text
        Texte2.Text = item1.SubItems(5).Text
        Texte3.Text = item1.SubItems(6).Text
        Texte4.Text = item1.SubItems(7).Text
        Texte5.Text = item1.SubItems(8).Text
    End Sub
End Class

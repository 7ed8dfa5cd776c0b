''' <summary>
''' A form that lets the user pick a dish from a list and then shows nine pictures for it. The dish
''' names come from one text file. Rows of nine pipe-separated fields come from a second file and
''' are loaded into a hidden ListView1. When a dish is chosen, its position in the list picks the
''' ListView1 row at the same position. Each field of that row is then passed to RemplacerImage with
''' Mets1 through Mets9, so both files must list the dishes in the same order.
''' </summary>
Public Class MetsDuCameroun
    Dim textfile1 As String = "C:\SYVEBEX\Images\MetsCamerounais\MetsCamerounais.txt"
    ''' <summary>
    ''' This is read when the form is constructed, before Load runs, so a missing file throws at
    ''' creation.
    ''' </summary>
    Dim listeMets() As String = System.IO.File.ReadAllLines("C:\SYVEBEX\Images\MetsCamerounais\ListeMetsCamerounais.txt")
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Private Sub MetsDuCameroun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' The returned success flag is ignored, so a failed load leaves ListView1 empty.
        Fill_TreeView1("C:\SYVEBEX\Images\MetsCamerounais\MetsCamerounais.txt") 'remplir la listview avec l'inventaire
        For Each Mets As String In listeMets
            ChoixMets.Items.Add(Mets)
        Next

        ' ListView1 stays hidden; its rows are only read back on selection.
        ListView1.Visible = False
        Plat.Visible = False
        Masquer.Visible = True

    End Sub


    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Images\MetsCamerounais\MetsCamerounais.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim fld As New ArrayList()
        Dim success As Boolean = False

        Dim item As System.Windows.Forms.ListViewItem
        Dim sr As System.IO.StreamReader
        Dim temp As String
        Try

            temp = ""  'We set the path of our inventory, if it's not set then we use the inventory we set as first
            If Len(sPath) = 0 Then sPath = textfile1
            ' Any separator passed in is overwritten, and CChar keeps only its first character.
            sSeperator = "|"
            sr = New System.IO.StreamReader(sPath)
            'Chek if the file exists
            If System.IO.File.Exists(sPath) Then
                'we load the inventory
                Me.ListView1.View = System.Windows.Forms.View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    temp = sr.ReadLine()
                    If temp IsNot Nothing Then
                        ' For example, the line "A|B|C" becomes a row with text A and subitems B
                        ' and C.
                        Dim data() As String = temp.Split(CChar(sSeperator))
                        item = New System.Windows.Forms.ListViewItem(data)

                        Me.ListView1.Items.Add(item)
                    End If
                Loop While temp IsNot Nothing
                sr.Close()
            End If

            ' Reached only when no exception occurred; any failure while opening or reading
            ' returns False.
            success = True
        Catch ex As Exception

        End Try
        Return success
    End Function

    Private Sub ChoixMets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixMets.SelectedIndexChanged
        Plat.Visible = True
        Masquer.Visible = False
        i = ChoixMets.SelectedIndex

        item1 = ListView1.Items(i)


        ' The row must hold at least nine fields (the text plus subitems 1–8), or SubItems(k)
        ' throws.
        RemplacerImage(Mets1, item1.Text)
        RemplacerImage(Mets2, item1.SubItems(1).Text)
        RemplacerImage(Mets3, item1.SubItems(2).Text)
        RemplacerImage(Mets4, item1.SubItems(3).Text)
        RemplacerImage(Mets5, item1.SubItems(4).Text)
        RemplacerImage(Mets6, item1.SubItems(5).Text)
        RemplacerImage(Mets7, item1.SubItems(6).Text)
        RemplacerImage(Mets8, item1.SubItems(7).Text)
        RemplacerImage(Mets9, item1.SubItems(8).Text)

    End Sub



End Class

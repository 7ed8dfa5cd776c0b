''' <summary>
''' Shows a picture chosen from a list of animal families. On load, each pipe-separated line of
''' FamilleAnimaux.txt becomes a row of ListView1, and each line of ListeDesAnimaux.txt becomes an
''' entry of ChoixMets. The two files are matched only by line position. Picking entry n shows the
''' image named by the first column of row n. ListView1 stays hidden and serves only as a lookup
''' table.
''' </summary>
Public Class FamilleDesAnimaux
    Dim textfile1 As String = "C:\SYVEBEX\Images\FamilleAnimaux\FamilleAnimaux.txt"
    ''' <summary>
    ''' This is read when the form is constructed, before Load runs, so a missing file fails
    ''' construction.
    ''' </summary>
    Dim listeMets() As String = System.IO.File.ReadAllLines("C:\SYVEBEX\Images\FamilleAnimaux\ListeDesAnimaux.txt")
    Dim i, y As Integer
    Dim item1 As ListViewItem


    Private Sub FamilleDesAnimaux_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        'Cette fonction va remplir le "LISTVIEW at run time"
        Fill_TreeView1("C:\SYVEBEX\Images\FamilleAnimaux\FamilleAnimaux.txt", "|")

        For Each itemm As String In listeMets
            ChoixMets.Items.Add(itemm)
        Next

        ListView1.Visible = False
        Masquer.Visible = True

    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Images\FamilleAnimaux\FamilleAnimaux.txt", _
               Optional ByVal sSeperator As String = "|") As Boolean
        Dim bOK As Boolean = False, file As System.IO.StreamReader
        Dim szText, sSplit() As String, aryTree As New ArrayList

        Dim lviItem As ListViewItem


        ' A missing file makes the reader throw as it opens, so the catch shows the message and
        ' False is returned with no rows added.
        Try
            szText = ""

            If Len(sPath) = 0 Then
                sPath = textfile1

            End If

            ' Whatever separator is passed, "|" is used.
            sSeperator = "|"

            'ouverture du fichier
            file = New System.IO.StreamReader(sPath)


            If System.IO.File.Exists(sPath) Then
                'gestion de la mise en page du listview
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    'lecture d'une ligne
                    szText = file.ReadLine

                    If szText IsNot Nothing Then
                        'decoupage via le separateur
                        sSplit = szText.Split(CChar(sSeperator))
                        'remplissage du listview
                        lviItem = New ListViewItem(sSplit)
                        ' A line "A|B" becomes a row whose Text is "A" with subitem "B". An empty
                        ' line adds a row with one empty column.
                        ListView1.Items.Add(lviItem)

                    End If
                Loop Until szText Is Nothing
                'fermeture du stream reader
                file.Close()

            End If
            bOK = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bOK

    End Function

    Private Sub ChoixMets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixMets.SelectedIndexChanged
        Masquer.Visible = False
        i = ChoixMets.SelectedIndex
        ' This covers the index -1 when the selection is cleared, and lists longer than the table.
        ' Masquer stays hidden in both cases.
        If i < 0 OrElse i >= ListView1.Items.Count Then Return
        item1 = ListView1.Items(i)

        RemplacerImage(Mets1, "" & ListView1.Items(i).Text & "")

    End Sub

End Class

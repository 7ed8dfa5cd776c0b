''' <summary>
''' Reads two pipe-delimited text files into list views when the form loads. It plays a sound whose
''' path comes from the first list, and adds the second list's first column to a menu. Picking a
''' menu entry loads the PDF path from the second column of the matching row into the viewer. Load
''' fills ListViewInfo before building InfoMenu, so each menu index matches the ListViewInfo row
''' with the same index.
''' </summary>
Public Class CoursInfo3eme
    Private chemin As String
    ''' <summary>
    ''' Field initializers run before chemin is assigned, so chemin is Nothing here and the path
    ''' starts with "\SYVEBEX", from the current drive's root.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\FichierSon.txt"
    Dim Info As String = chemin & "\SYVEBEX\BEPC\pe\be\info\cours\bepcinfo.txt"
    Dim i As Integer
    Dim y, y2, y3, y4, y5, y6, y7, y8, y9, y10, y11, y12, y13, y14, y15, y16, y17, y18, y19, y20, y21, y22, y23 As Integer
    Dim item1 As ListViewItem

    Private Sub CoursInfo3eme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            .Text = My.Application.Info.AssemblyName
        End With
        Me.Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\FichierSon.txt", "|")
        Me.Fill_TreeViewInfo(chemin & "\SYVEBEX\BEPC\pe\be\info\cours\bepcinfo.txt", "|")
        Randomize()
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        i = ListView1.Items.Count()


        ' Scales a random fraction to a row index from 0 to Count-1; with 10 rows and Rnd() =
        ' 0.95, i = Int(9.5) = 9.
        i = Int(i * (Rnd() + 0))
        item1 = ListView1.Items(i)

        ' Takes the sound path from the first column of the row at index 9, so the first file
        ' needs at least ten lines; Play starts playback without waiting for it to finish.
        Dim son As New System.Media.SoundPlayer("" & ListView1.Items(9).SubItems(0).Text & "")
        son.Play()

        '   Questionnaire PDF
        AxAcroPDF1.setShowToolbar(False)

        ' Menu entries are added in row order, which the selection handler relies on to map a menu
        ' index back to a row.
        y = ListViewInfo.Items.Count - 1
        For b = 0 To y
            Me.InfoMenu.Items.Add("" & ListViewInfo.Items(b).Text & "")
        Next

    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arreglo As New ArrayList()
        Dim bRtn_Value As Boolean = False
        Try
            Dim tokens() As String
            Dim i As ListViewItem
            Dim linea As String = ""
            ' An empty path falls back to the path built from the field initializer.
            If Len(sPath) = 0 Then sPath = textfile1
            '  Fichier bd


            sSeperator = "|"

            ' A missing file makes this constructor throw, so control jumps to the empty Catch and
            ' the function returns False without adding any rows.
            Dim archivo As New IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    linea = archivo.ReadLine()
                    If Not linea Is Nothing Then
                        ' The separator string is converted to its character, so "a|b" becomes
                        ' item text "a" with subitem "b".
                        tokens = linea.Split(sSeperator)
                        i = New ListViewItem(tokens)
                        Me.ListView1.Items.Add(i)
                    End If
                Loop While Not linea Is Nothing
                archivo.Close()
            End If
            ' Reached only when every line was read without an exception.
            bRtn_Value = True
        Catch ex As Exception
        End Try
        Return bRtn_Value
    End Function

    Private Function Fill_TreeViewInfo(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefHistoire.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arreglo As New ArrayList()
        Dim bRtn_Value As Boolean = False
        Try
            Dim tokens() As String
            Dim elementInfo As ListViewItem
            Dim linea As String = ""
            If Len(sPath) = 0 Then sPath = Info
            '  Fichier bd


            sSeperator = "|"

            ' Same flow as Fill_TreeView, except that a failure is reported to the user in a
            ' message box.
            Dim archivo As New IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListViewInfo.View = View.Details
                Me.ListViewInfo.GridLines = True
                Me.ListViewInfo.FullRowSelect = True
                Do
                    linea = archivo.ReadLine()
                    If Not linea Is Nothing Then
                        tokens = linea.Split(sSeperator)
                        elementInfo = New ListViewItem(tokens)
                        Me.ListViewInfo.Items.Add(elementInfo)
                    End If
                Loop While Not linea Is Nothing
                archivo.Close()
            End If
            bRtn_Value = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRtn_Value
    End Function
    Private Sub InfoMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenu.SelectedIndexChanged
        y = ListViewInfo.Items.Count - 1

        ' Every row is checked against the selected index; the matching row must have at least two
        ' columns for SubItems(1) to exist.
        For b = 0 To y
            If InfoMenu.SelectedIndex = b Then
                AxAcroPDF1.src = ListViewInfo.Items(b).SubItems(1).Text
            End If
        Next
    End Sub
End Class

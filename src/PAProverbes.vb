Public Class PAProverbes
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Cultural\ProverbesAnglais.txt"
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String

    Private Sub PAProverbes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Enonce.Visible = True
        BtnSuivant.Visible = True
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView1()
        Randomize()
        ' With no items, no index is drawn and Enonce keeps its designer text.
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), so Int gives an index from 0 to y-1. For example,
            ' with y = 5 and Rnd = 0.93, 4.65 truncates to 4.
            i = Int(y * Rnd() + 0.0!)
            Enonce.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items.Item(i)
        End If
    End Sub
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Cultural\ProverbesAnglais.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Fill_TreeView1 = False

        'Create the variables needed 
        Dim sLine As String

        Dim BaseNodeArray As New ArrayList()
        Dim strArr() As String
        Dim lvItm As ListViewItem
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|" 'override... force the seperator...
            ' If the file is missing, this constructor throws before the Exists check runs; the
            ' empty Catch then leaves the list empty.
            Dim fileReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                'Set some view types from the ListView, this can be done in the designer... However I wanted to do it in the sub, too much time goes into looking for those options
                ListView1.View = View.Details
                ListView1.GridLines = True 'Show Gridlines
                ListView1.FullRowSelect = True 'Select the whole row not just a cell

                Do
                    sLine = fileReader.ReadLine() ' Get the line from the text file
                    If sLine IsNot Nothing Then
                        strArr = sLine.Split(CChar(sSeperator)) 'Split string by the seperator defined...
                        ' Each field becomes a column, and the first field becomes the item Text
                        ' shown in Enonce.
                        lvItm = New ListViewItem(strArr)
                        ListView1.Items.Add(lvItm)
                    End If
                Loop Until sLine Is Nothing
                fileReader.Close() 'Done reading the file, close it
            End If
            'Set the return value to true if complete
            Fill_TreeView1 = True
        Catch ex As Exception

        End Try

    End Function
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Enonce.Visible = True
        BtnSuivant.Visible = True
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            i = Int(y * Rnd() + 0.0!)
            Enonce.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items.Item(i)
        End If
    End Sub
End Class

' Reads pipe-separated lines from a text file into a hidden list view, one row per line, then
' shows the first field of a randomly picked row in Enonce. Load fills the list once and shows a
' first pick. Each click of BtnSuivant picks again from the same rows. The chosen row is kept in
' item1, while i and y hold the last index and the row count. If no rows were loaded, a message
' box is shown instead.
Imports System.IO
Public Class Proverbes
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\Proverbes.txt"
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Dim N0, N1, N2, N3 As String
    

    Private Sub Proverbes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Enonce.Visible = True
        Me.BtnSuivant.Visible = True
        ' The list view stays hidden and serves only as the store of rows to pick from.
        Me.ListView1.Visible = False

        Me.Text = My.Application.Info.AssemblyName


        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\Proverbes.txt", "|")

        Randomize()
        If Me.ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = Me.ListView1.Items.Count
            ' Rnd() returns a value in [0,1), so i falls in 0..y-1; e.g. with 5 rows and Rnd 0.73,
            ' i = Int(3.65) = 3.
            i = Int(y * Rnd() + 0)
            Me.Enonce.Text = Me.ListView1.Items(i).Text
            Me.item1 = Me.ListView1.Items(i)

        End If
    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\Proverbes.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrItems As New ArrayList
        Dim bResult As Boolean = False
        Try
            Dim sTmpData As String = ""
            Dim oSR As StreamReader
            Dim lvitem As ListViewItem
            Dim astr() As String
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Any separator passed in is replaced by "|", and CChar below uses only its first
            ' character.
            sSeperator = "|"
            ' The reader opens before the File.Exists check, so a missing file throws here and the
            ' Catch leaves bResult False; Load ignores the result.
            oSR = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sTmpData = oSR.ReadLine
                    If Not sTmpData Is Nothing Then
                        astr = sTmpData.Split(CChar(sSeperator))

                        ' Each split field becomes a column, and the first field becomes the
                        ' item's Text, which the pickers show.
                        lvitem = New ListViewItem(astr)
                        ListView1.Items.Add(lvitem)
                    End If
                Loop While Not sTmpData Is Nothing
                oSR.Close()
            End If
            bResult = True
        Catch ex As Exception

        End Try
        Return bResult
    End Function

   

    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Me.Enonce.Visible = True
        Me.BtnSuivant.Visible = True
        Randomize()
        If Me.ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = Me.ListView1.Items.Count
            ' Same index rule as in Load, and earlier picks are not tracked, so the same row can
            ' come up again.
            i = Int(y * Rnd() + 0)
            Me.Enonce.Text = Me.ListView1.Items(i).Text
            Me.item1 = Me.ListView1.Items(i)
        End If
    End Sub



End Class

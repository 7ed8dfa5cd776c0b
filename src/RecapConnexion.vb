Imports System.IO

Public Class RecapConnexion
    Dim chemin As String
    ''' <summary>
    ''' Computed once, when the form is created, from chemin's value at that moment; a later change
    ''' to chemin does not change textfile2.
    ''' </summary>
    Dim textfile2 As String = chemin & "\SYVEBEX\JournalConnexion.txt"

    Private Sub RecapConnexion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\JournalConnexion.txt", "|")
    End Sub

    ''' <summary>
    ''' Fills ListView1 with one row per line of the file. The first field becomes the row text and
    ''' the others become sub-items. Any exception is caught and yields False; True only means the
    ''' read ended without one.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEX\JournalConnexion.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim item As ListViewItem
        Dim lines As String
        Dim x() As String
        Dim fOK As Boolean = False
        Try
            lines = ""
            ' An empty path falls back to textfile2.
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            ' The separator is forced to "|", whatever the caller passed.
            sSeperator = "|"
            ' A missing file makes this constructor throw, so the empty Catch returns False before
            ' the File.Exists check is reached.
            Dim sr As StreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView1.View = View.Details

                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    lines = sr.ReadLine
                    If Not lines Is Nothing Then
                        ' For example, "a|b|c" gives three cells, and an empty line gives a single
                        ' empty cell.
                        x = lines.Split(sSeperator)
                        item = New ListViewItem(x)
                        ListView1.Items.Add(item)

                    End If
                Loop Until lines Is Nothing
                sr.Close()
            End If
            fOK = True

        Catch ex As Exception

        End Try
        Return fOK
    End Function
End Class

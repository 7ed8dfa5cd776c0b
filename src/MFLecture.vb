' Loads lines of a pipe-separated text file into a hidden list view, one row per line with each
' field as a column, then copies the first field of a randomly picked row into a text box and
' speaks that box's text through the Windows SAPI voice. The load handler fills the list once, and
' the random-pick button relies on that list.
Imports System.IO
Public Class MFLecture


    ' On fait une duplication rapide !! 
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\Primaire\LectureMF.txt"

    Private Sub MFLecture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        '----------------- partie qui stocke le contenu du textbox-----------------------
        '---On charge le fichier .txt --------
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\Primaire\LectureMF.txt", "|")


        '---- cache la listview-------------

        ListView1.Visible = False
    End Sub
    ''' <summary>
    ''' The reader is opened before the existence check, so a missing file makes the constructor
    ''' throw; the empty Catch then leaves the result False. The separator argument is always
    ''' replaced by "|".
    ''' </summary>
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\Primaire\LectureMF.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim aryData As New ArrayList
        Fill_TreeView1 = False
        Try
            Dim s As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"
            Dim reader As System.IO.StreamReader
            reader = New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) = True Then
                Dim itm As System.Windows.Forms.ListViewItem
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Dim SA() As String
                Do
                    s = reader.ReadLine
                    If Not s Is Nothing Then
                        ' Each field becomes a column: the line "chat|cat" gives item text "chat"
                        ' and one subitem "cat".
                        SA = s.Split(sSeperator)
                        itm = New Windows.Forms.ListViewItem(SA)
                        ListView1.Items.Add(itm)

                    End If
                Loop Until s Is Nothing
                reader.Close()
            End If
            Fill_TreeView1 = True
        Catch ex As Exception

        End Try

    End Function

    Private Sub btn_lire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_lire.Click
        ' A new late-bound SAPI voice is created on each click to speak the box's current text.
        sapi = CreateObject("sapi.spvoice")
        With sapi
            .speak(Text_a_Lire.Text)
        End With
    End Sub

    Private Sub btn_erase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_erase.Click
        Text_a_Lire.Text = 0
        Text_a_Lire.Text = ""
    End Sub


    ' Appel au hasard 
    Dim i As Integer
    ''' <summary>
    ''' y holds the row count and i the picked index; sapi is untyped so its members are called
    ''' late-bound.
    ''' </summary>
    Dim y As Integer
    Dim item1 As System.Windows.Forms.ListViewItem
    Dim sapi
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click


        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count
            ' Rnd lies in [0,1), so Int keeps i within 0 to y-1; with y=5 and Rnd=0.93, 4.65
            ' truncates to 4, the last row.
            i = Int(y * Rnd() + 0)

            ' Only the first field of the picked line is shown.
            Text_a_Lire.Text = ListView1.Items(i).Text

        End If
    End Sub
End Class

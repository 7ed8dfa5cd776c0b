Imports System.IO

Public Class BepcDefGeographie

    'deceleration de variable 
    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefGeographie.txt"
    ''' <summary>
    ''' i holds the index of the current question; the answer button reads the same item.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem

    Private Sub BepcDefGeographie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'La réponse n'est pas visible...'

        Reponse.Visible = False
        'Enoncé  pas  visible...'

        Enonce.Visible = False
        'chrono pas visible...'

        Chrono.Visible = False
        'bouton suivant pas visible...'

        BtnSuivant.Visible = False
        'bouton reponse pas visible...'

        BtnReponse.Visible = False
        'listview pas Visible'
        ListView1.Visible = False
        Me.Text = My.Application.Info.AssemblyName
        ' la procedure fill_tree alimente la listview avec les données du fichier texte'
        Call Fill_TreeView1(textfile1, "|")
        ' This must follow the fill, so the first question is drawn from loaded items; it also
        ' starts the countdown.
        Call BtnSuivant_Click(sender, e)

    End Sub
    ' fonction alimentant la listview'
    Private Function Fill_TreeView1(Optional ByVal sPath As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefGeographie.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arr() As String
        Dim al As New ArrayList
        Dim success As Boolean = False
        Dim lvItem As ListViewItem

        Try
            Dim nxtLine As String

            nxtLine = ""

            'check to see if you passed in a file path
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|"

            'read in the file
            Dim file As New System.IO.StreamReader(sPath)

            'check to see if file exists
            If System.IO.File.Exists(sPath) Then
                'setting list to detail view
                ListView1.View = View.Details
                'use gridline   
                ListView1.GridLines = True
                'make clickable entire rows '
                ListView1.FullRowSelect = True
                'file exist ;populate list
                'loop through and fill the list

                Do
                    nxtLine = file.ReadLine

                    If nxtLine IsNot Nothing Then
                        ' The first field becomes the item text, shown as the question; any
                        ' further fields become subitems.
                        arr = nxtLine.Split(sSeperator)

                        'create new listitem and add sub items
                        lvItem = New ListViewItem(arr)
                        ListView1.Items.Add(lvItem)

                    End If

                Loop While nxtLine IsNot Nothing

                'close the file
                file.Close()
            End If


            ' Any exception, including the reader failing to open the file, gives False and leaves
            ' the list as filled so far.
            success = True
        Catch ex As Exception

        End Try
        'return
        Return success
    End Function
    ' sub bouton suivant'
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        'le chrono est lancé      
        Timer1.Start()
        'le controle chrono part de 180 secondes
        Chrono.Text = 180
        'l'énonce et le chono sont visibles
        'la réponse ne doit pas etre affichée'
        Reponse.Visible = False
        Enonce.Visible = True

        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True
        ' Randomize seeds from the clock, so the order differs between runs.
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

            Exit Sub
        End If

        ' i = Int(y * Rnd()) gives an index from 0 to y - 1, since Rnd is below 1; with 40 items,
        ' Rnd 0.99 gives 39.
        y = ListView1.Items.Count
        'variable y garde le nombre d'element de la listview '
        'selection aleatoire d'un numero '
        'le nombre sera utilise pour selectionner un index de la listview '
        'pour afficher la question i de la listview '
        i = Int(y * Rnd())
        ' le texte  de l'index i est affiché '
        Enonce.Text = ListView1.Items(i).Text


    End Sub
    'bouton reponse'
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        'reponse.visible'
        ' Quand clique sur bouton reponse, la reponse s'affiche '
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            item1 = ListView1.Items(i)
            ' The answer is the second field of the line, the text after the first "|".
            Reponse.Text = item1.SubItems(1).Text
        End If


    End Sub
    ' deceleration de l'instruction timer'
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Chrono.Text -= 1
        ' It stops at 0 after 180 one-second ticks, so three minutes.
        If Chrono.Text = 0 Then
            Timer1.Stop()
        End If
    End Sub
End Class

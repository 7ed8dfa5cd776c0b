Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Public Class BepcDefSvt

    Dim textfile1 As String = "C:\SYVEBEX\Questionnaire\BEPC\BepcDefSvt.txt"

    ''' <summary>
    ''' i keeps the last drawn row so the answer button reveals the answer for the term on screen.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Private Sub BepcDefSvt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Rend invisible l'écriture du texte
        Reponse.Visible = False
        Texte.Visible = False
        Question.Visible = False
        Chrono.Visible = False
        BtnSuivant.Visible = False
        BtnReponse.Visible = False
        'Masque la valeur ajouté par défaut 'Column3'
        ListView1.Visible = False

        'Garde le nom de l'application dans le titre
        Me.Text = My.Application.Info.AssemblyName

        'Liste un texte à travers le treeview1
        Fill_TreeView1("C:\SYVEBEX\Questionnaire\BEPC\BepcDefSvt.txt", "|")

        'Permet de démarrer le chrono
        Timer1.Start()
        Chrono.Text = "180"

        'affiche l'écriture du texte
        Reponse.Visible = False
        Texte.Visible = True
        Question.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        ' Seeds Rnd from the system timer so the draws differ between runs.
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            'Compte le nombre d'éléments dans le listview
            y = ListView1.Items.Count
            '(0:nombre de ligne du ListView) Int permet  de limiter le résultat du calcule au chiffre le plus bas
            i = Int(y * Rnd() + 0)
            ' Rnd() is below 1, so i runs from 0 to y - 1; with y = 5 and Rnd() = 0.93, 4.65
            ' truncates to 4.
            Texte.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)

            ' The second field is the question; a line without a separator, including a blank
            ' line, throws here.
            Question.Text = item1.SubItems(1).Text
        End If

    End Sub

    Private Function Fill_TreeView1(Optional ByVal sPath As String = _
"C:\SYVEBEX\Questionnaire\BEPC\BepcDefSvt.txt", _
Optional ByVal sSeperator As String = "|") As Boolean
        '#========================================================================
        '= relie un fichier .txt
        '= le fichier .txt possède un marqueur séparant les champs de chaque ligne par |
        '= chaque ligne du fichier devient une ligne du ListView1
        '#========================================================================
        '   Routine de chargement de fichier dans un TreeView1
        '========================================================================
        Dim arDetail As String()
        Dim arDetail_choice As New ArrayList
        Dim bReturn As Boolean = False
        Dim ListItem As ListViewItem

        Try
            Dim sFile As String = ""
            Dim sr As StreamReader
            ' An empty path falls back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator is always "|", whatever the caller passes.
            sSeperator = "|"
            ' A missing or unreadable file throws here, before the File.Exists test; the Catch
            ' swallows it, the list stays empty and False is returned.
            sr = New StreamReader(sPath)

            If File.Exists(sPath) = True Then

                'Initialise les champs du Treeview1
                Me.ListView1.View = View.Details
                'Les repères du Treeview1 sont sous forme de lignes
                Me.ListView1.GridLines = True
                'sélectionne toutes les valeurs à partir de la ligne verte
                Me.ListView1.FullRowSelect = True

                Do
                    sFile = sr.ReadLine()
                    If sFile IsNot Nothing Then
                        arDetail = sFile.Split(sSeperator)
                        ListItem = New ListViewItem(arDetail)
                        Me.ListView1.Items.Add(ListItem)
                    End If
                Loop Until sFile Is Nothing
                sr.Close()

            End If


            bReturn = True

        Catch ex As Exception
        End Try

        Return bReturn
    End Function

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        'réinitialise le chronomètre et les textes
        Timer1.Start()
        Chrono.Text = "180"


        '"Efface" les textes
        Reponse.Visible = False
        Texte.Visible = True
        Question.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Randomize()
        'Teste si le Treeview1 contient des lignes
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else

            'Compte le nombre d'éléments dans le ListView1
            y = ListView1.Items.Count
            '(0:nombre de ligne du ListView1) Int permet de limiter le résultat du calcule au chiffre le plus bas
            i = Int(y * Rnd() + 0)
            'envoi le texte dans le label
            Texte.Text = ListView1.Items(i).Text
            item1 = ListView1.Items(i)

            'envoi la question associée
            Question.Text = item1.SubItems(1).Text
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        'affiche l'écriture du texte
        Reponse.Visible = True

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else

            'affiche la réponse de l'élément tiré
            item1 = ListView1.Items(i)
            ' Needs a third field on the drawn line; a line with fewer than two separators throws
            ' here.
            Reponse.Text = item1.SubItems(2).Text
        End If
    End Sub


    ''' <summary>
    ''' Fires every 1000 ms, so "180" counts down three minutes; the text is converted to a number,
    ''' decremented, and the timer stops at 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'déclare l'élément à décrémenter pui décrémente la valeur
        Chrono.Text = Chrono.Text - 1

        'arrête le timer quand il est écoulé et affiche 0 dans le Chrono 
        If Chrono.Text = 0 Then Timer1.Stop()
    End Sub

End Class

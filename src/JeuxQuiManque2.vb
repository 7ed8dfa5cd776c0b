Imports System.IO
Public Class JeuxQuiManque2

    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz As Double
    Dim k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1 As Double
    Dim arrangement As Double
    Dim i As Integer
    Dim chemin As String
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    ''' <summary>
    ''' Fields initialise in declaration order and chemin is still Nothing here; &amp; treats
    ''' Nothing as an empty string, so the path begins at "\SYVEBEX".
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Jeux\QuiManque2.txt"

    Private Sub JeuxQuiManque2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load ' System.Windows.Application technique consistant a attendre que le formulaire soit entièrement chargé pour initialiser les données
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Jeux\QuiManque2.txt", "|")
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Timer1.Start()
        Chrono.Text = 180
        Randomize()

        i = ListView1.Items.Count
        ' Rnd() is in [0, 1), so this gives an index from 0 to Count - 1. With 10 lines and Rnd()
        ' = 0.97 it gives 9. An empty list leaves 0, and Items(0) then throws.
        i = Int(i * (Rnd() + 0))
        ' Int(1 * Rnd()) is always 0 because Rnd() is below 1, so the branch below always runs.
        k = Int(1 * (Rnd() + 0))

        ' Each line needs at least eight fields: six series items, then the answer, then the word.
        ' A shorter line throws on SubItems.
        item1 = ListView1.Items(i)

        If k = 0 Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Enonce5.Text = item1.SubItems(4).Text
            Enonce6.Text = item1.SubItems(5).Text
            Tampon.Text = item1.SubItems(6).Text
            TamponMot.Text = item1.SubItems(7).Text

        End If

    End Sub

    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Fonction qui permet de remplir les lignes du listview a partir d'un ficher texte

        ' Dimensionnement des variables
        Dim str As New ArrayList
        ' Dimensionnement des variables

        Dim s_Seperated() As String
        Dim Row As ListViewItem
        Dim result As Boolean = False   ' Valeur de retour de la fonction

        Try
            ' acces au fichier
            Dim reader As StreamReader
            Dim Line As String = ""
            ' acces au fichier

            If Len(sPath) = 0 Then  ' si le parametre est vide on donne une valeur par defaut
                sPath = textfile1
            End If

            ' This overwrites the argument, so only "|" is ever used as the separator.
            sSeperator = "|"    ' Seperator = valeur de separation = "|"

            ' The reader opens before the existence check, so a missing file throws here. The
            ' catch returns False and leaves the list empty.
            reader = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then    ' si le fichier existe on l'ouvre => utile ???????
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    Line = reader.ReadLine()    ' On recupere ici la chaine de caractère => DRA|MOUVEMENT|CRT|1|0|CRT|1|0|0|ALLEMAND|

                    If Not Line Is Nothing Then
                        s_Seperated = Line.Split(sSeperator)    'transforme la chaine en tableau de caracteres separé par |

                        Row = New ListViewItem(s_Seperated)     ' creer la nouvelle ligne avec le tableau de caracteres
                        ListView1.Items.Add(Row)                ' creer la nouvelle ligne avec le tableau de caracteres
                    End If
                Loop Until Line Is Nothing
                reader.Close()
            End If
            result = True
        Catch ex As Exception   ' Sombre pour chaipa quoi ! Une pripa catch pour la gestion d'erreur => autopsie recommandée
        End Try
        Return result           ' valeur de retour de la fonction, normalement TRUE
        ' Fonction qui permet de remplir les lignes du listview a partir d'un ficher texte
    End Function

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ReponseOk.Text = Tampon.Text

        BonMot.Text = TamponMot.Text
        BonMot.Visible = True

        ' The comparison is an exact string match, so spaces count. Exactly one of the two blocks
        ' runs.
        If Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If

        If Not Reponse.Text = ReponseOk.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' This restarts the countdown whether or not it was still running.
        Timer1.Start()
        Chrono.Text = 180
        ImageRater.Visible = False
        TexteRater.Visible = False
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reponse.Enabled = True
        BonMot.Visible = False

        Randomize()

        i = ListView1.Items.Count
        i = Int(i * (Rnd() + 0))

        item1 = ListView1.Items(i)

        k = Int(1 * (Rnd() + 0))


        If k = 0 Then
            Enonce1.Text = item1.SubItems(0).Text
            Enonce2.Text = item1.SubItems(1).Text
            Enonce3.Text = item1.SubItems(2).Text
            Enonce4.Text = item1.SubItems(3).Text
            Enonce5.Text = item1.SubItems(4).Text
            Enonce6.Text = item1.SubItems(5).Text
            Tampon.Text = item1.SubItems(6).Text
            TamponMot.Text = item1.SubItems(7).Text
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text converts to a number and back: "180" becomes "179".
        Chrono.Text -= 1

        ' At 1000 ms per tick, this is reached after 180 ticks, about three minutes.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            BonMot.Text = TamponMot.Text
            BonMot.Visible = True
        End If
    End Sub

End Class

Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class PrimaryDevoirDivision
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Root folder that every data path below and in Load starts with.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Results log. Load copies its rows into ListView1, and Enregistrer rewrites the whole file
    ''' from ListView1 after each answer.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    ''' <summary>
    ''' These arrays are read when the form object is constructed, before Load runs, so a missing
    ''' file makes File.ReadAllLines throw during construction.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    ''' <summary>
    ''' Rows drawn at random by NouvelleOperation and kept until Enregistrer, which reads more of
    ''' their columns to build the statement. A PrimaryQuestionDivision row needs six '|' fields and
    ''' a PrimaryQuestionDivisionN3 row needs five.
    ''' </summary>
    Private Nom As ListViewItem
    Private PrimaryQuestionDivision As ListViewItem
    Private PrimaryQuestionDivisionN3 As ListViewItem
    ''' <summary>
    ''' Base64 DES forms of the typed and expected answers. Enregistrer fills them just before
    ''' writing them as columns 6 and 7 of a record, counting the date as column 0.
    ''' </summary>
    Private reponseCoder As String
    Private reponseOkCoder As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every list from its file, offers the three levels and keeps the answer controls
    ''' disabled. No operation starts until a level is chosen, because adding items leaves
    ''' SelectedIndex at -1.
    ''' </summary>
    Private Sub PrimaryDevoirDivision_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(ListView1, textfile1)
        Fill_TreeView(ListView2, chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Fill_TreeView(ListView3, chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Fill_TreeView(ListView4, chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Fill_TreeView(ListView5, chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionDivision.txt")
        Fill_TreeView(ListView6, chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionDivisionN3.txt")
        Fill_TreeView(ListView7, chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")

        NiveauFait.Items.Add("1")
        NiveauFait.Items.Add("2")
        NiveauFait.Items.Add("3")

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False

        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' These indexes require Matiere.txt to have at least one line and Lecon.txt at least
        ' three, or ListView throws ArgumentOutOfRangeException. OptionResultat.txt must likewise
        ' have rows 0 and 1 for the answer handlers.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(2).SubItems(0).Text
    End Sub

    ''' <summary>
    ''' Splits each line on '|' into a row whose first field is the item text and whose other fields
    ''' are subitems. A missing file leaves the list empty and still returns True; only an exception
    ''' while reading returns False. Rows are appended, so a second call duplicates them.
    ''' </summary>
    Private Function Fill_TreeView(ByVal liste As ListView, ByVal sPath As String) As Boolean
        Try
            If File.Exists(sPath) Then
                liste.View = View.Details
                For Each ligne As String In File.ReadAllLines(sPath)
                    liste.Items.Add(New ListViewItem(ligne.Split("|"c)))
                Next
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' Le dividende est un multiple du diviseur : le quotient est entier.
    Private Sub NouvelleOperation()
        ' Starts the countdown from row 0, column 2 of OptionResultat. It then draws a divisor and
        ' a quotient and multiplies them, so the dividend always divides exactly.
        Timer1.Start()
        Chrono.Text = ListView4.Items(0).SubItems(2).Text
        Randomize()
        Dim quotient As Integer
        ' Rnd is in [0,1), so level 1 gives divisor 1..9 and quotient 0..9, and level 2 gives
        ' divisor 1..100 and quotient 100..199. Level 3 gives divisor 1..100 and quotient
        ' 50000..149999, whose largest product, 14999900, fits in Integer. Example: divisor 7 and
        ' quotient 4 give 28 ÷ 7.
        If NiveauFait.SelectedIndex = 0 Then
            Nombre2.Text = Int(9 * Rnd()) + 1
            quotient = Int(10 * Rnd())
        ElseIf NiveauFait.SelectedIndex = 1 Then
            Nombre2.Text = Int(100 * Rnd()) + 1
            quotient = Int(100 * Rnd()) + 100
        Else
            Nombre2.Text = Int(100 * Rnd()) + 1
            quotient = Int(100000 * Rnd()) + 50000
        End If
        Nombre1.Text = quotient * Int(Nombre2.Text)

        ' Int(Count * Rnd()) yields an index from 0 to Count - 1. With an empty list the index is
        ' 0 and the access throws.
        PrimaryQuestionDivision = ListView5.Items(CInt(Int(ListView5.Items.Count * Rnd())))
        PrimaryQuestionDivisionN3 = ListView6.Items(CInt(Int(ListView6.Items.Count * Rnd())))
        Nom = ListView7.Items(CInt(Int(ListView7.Items.Count * Rnd())))

        ' Level 1 uses column 0 of the question row as a prefix. Level 2 puts the name first and
        ' wraps the numbers in columns 1 to 3. Level 3 does the same with columns 0 to 2 of the N3
        ' row.
        If NiveauFait.SelectedIndex = 0 Then
            OperationFait.Text = PrimaryQuestionDivision.SubItems(0).Text & Nombre1.Text & " ÷ " & Nombre2.Text
        ElseIf NiveauFait.SelectedIndex = 1 Then
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionDivision.SubItems(1).Text & Nombre1.Text & PrimaryQuestionDivision.SubItems(2).Text & Nombre2.Text & PrimaryQuestionDivision.SubItems(3).Text
        Else
            OperationFait.Text = Nom.SubItems(0).Text & PrimaryQuestionDivisionN3.SubItems(0).Text & Nombre1.Text & PrimaryQuestionDivisionN3.SubItems(1).Text & Nombre2.Text & PrimaryQuestionDivisionN3.SubItems(2).Text
        End If

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = True
        ' Locking the level box keeps SelectedIndex fixed between this draw and Enregistrer, which
        ' picks the statement template by the same index.
        NiveauFait.Enabled = False
        Chrono.Visible = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Reponse2Ok.Text = ""
    End Sub

    ''' <summary>
    ''' Choosing a level starts an operation at once. The guard skips -1, which a cleared selection
    ''' reports.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex >= 0 Then NouvelleOperation()
    End Sub

    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex >= 0 Then NouvelleOperation()
    End Sub

    ''' <summary>
    ''' Stops the countdown before Enregistrer reads Chrono, which freezes the time used. The check
    ''' compares text with the exact quotient, so '04' or ' 4' counts as wrong when the answer is 4.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Timer1.Stop()
        ReponseOk.Text = Int(Nombre1.Text) \ Int(Nombre2.Text)
        Dim ligne As Integer = 1
        If Reponse.Text = ReponseOk.Text Then ligne = 0
        ' ligne serves both as the right/wrong flag and as the OptionResultat row index passed to
        ' Enregistrer.
        ImageTrouver.Visible = (ligne = 0)
        TexteTrouver.Visible = (ligne = 0)
        ImageRater.Visible = (ligne = 1)
        TexteRater.Visible = (ligne = 1)
        TempsFini.Visible = False
        Enregistrer(ligne)
    End Sub

    ''' <summary>
    ''' Chrono holds the remaining count as text, converted by late binding for the subtraction and
    ''' the zero test. Reaching 0 records the answer as wrong through row 1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Enregistrer(1)
        End If
    End Sub

    ''' <summary>
    ''' Any change, including clearing the box, enables the check button.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        BtnReponse.Enabled = True
    End Sub

    ' ligne 0 : réponse juste, ligne 1 : réponse fausse ou temps écoulé (OptionResultat.txt).
    Private Sub Enregistrer(ByVal ligne As Integer)
        ' Shared by the answer button and the timeout. It locks input, allows a new operation and
        ' takes the observation and points from OptionResultat row ligne.
        Reponse.Enabled = False
        BtnOperation.Enabled = True
        NiveauFait.Enabled = True
        Observation.Text = ListView4.Items(ligne).SubItems(0).Text
        Point.Text = ListView4.Items(ligne).SubItems(1).Text
        ' Time used is the start value minus what remains; for example, a start of 60 with 45 left
        ' gives 15.
        Temps.Text = ListView4.Items(0).SubItems(2).Text - Chrono.Text
        ' Recomputed here because the timeout path reaches Enregistrer without BtnReponse_Click
        ' having set it.
        ReponseOk.Text = Int(Nombre1.Text) \ Int(Nombre2.Text)

        ' Statement templates use later columns of the row chosen in NouvelleOperation: 4 and 5
        ' for level 2, 3 and 4 for level 3. Level 1 shows the bare operation.
        If NiveauFait.SelectedIndex = 0 Then
            EnonceFait.Text = Nombre1.Text & " ÷ " & Nombre2.Text & " = " & Reponse.Text
            ReponseEnonce.Text = Nombre1.Text & " ÷ " & Nombre2.Text & " = " & ReponseOk.Text
        ElseIf NiveauFait.SelectedIndex = 1 Then
            EnonceFait.Text = PrimaryQuestionDivision.SubItems(4).Text & Nombre1.Text & " ÷ " & Nombre2.Text & " = " & Reponse.Text & PrimaryQuestionDivision.SubItems(5).Text
            ReponseEnonce.Text = PrimaryQuestionDivision.SubItems(4).Text & Nombre1.Text & " ÷ " & Nombre2.Text & " = " & ReponseOk.Text & PrimaryQuestionDivision.SubItems(5).Text
        Else
            EnonceFait.Text = PrimaryQuestionDivisionN3.SubItems(3).Text & Nombre1.Text & " ÷ " & Nombre2.Text & " = " & Reponse.Text & PrimaryQuestionDivisionN3.SubItems(4).Text
            ReponseEnonce.Text = PrimaryQuestionDivisionN3.SubItems(3).Text & Nombre1.Text & " ÷ " & Nombre2.Text & " = " & ReponseOk.Text & PrimaryQuestionDivisionN3.SubItems(4).Text
        End If

        reponseCoder = Crypter(Reponse.Text)
        reponseOkCoder = Crypter(ReponseOk.Text)
        ' The record is the date followed by 14 fields, 15 columns in all, in the order the file
        ' rewrite below reads them.
        Dim lvi As ListViewItem = ListView1.Items.Add(DateDuJour.Text)
        For Each champ As String In New String() {NomUtilisateur.Text, MatiereFait.Text, LessonFait.Text, NiveauFait.Text, OperationFait.Text, reponseCoder, reponseOkCoder,
                                                  EnonceFait.Text, ReponseEnonce.Text, Observation.Text, Temps.Text, Point.Text, Reponse2.Text, Reponse2Ok.Text}
            lvi.SubItems.Add(champ)
        Next

        ' StreamWriter without append truncates the file, so the whole list, including rows loaded
        ' at start-up, is written back each time. Every row must have at least 15 columns or
        ' SubItems(c) throws.
        Dim sw As New StreamWriter(textfile1)
        For Each element As ListViewItem In ListView1.Items
            Dim champs(14) As String
            For c As Integer = 0 To 14
                champs(c) = element.SubItems(c).Text
            Next
            sw.WriteLine(String.Join("|", champs))
        Next
        sw.Close()

        ' Refreshes the date and user for the next record.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        BtnReponse.Enabled = False
    End Sub

    ''' <summary>
    ''' Uses DES with key and IV both taken from the UTF-8 bytes of one fixed eight-character
    ''' string, the 8 bytes DES requires. With the default CBC mode and PKCS7 padding, a
    ''' one-character answer becomes one 8-byte block, or 12 Base64 characters. Equal inputs always
    ''' give equal outputs.
    ''' </summary>
    Private Function Crypter(ByVal texte As String) As String
        Dim cle As Byte() = Encoding.UTF8.GetBytes("abcde123")
        Dim des As New DESCryptoServiceProvider
        des.Key = cle
        des.IV = cle
        Dim donnees As Byte() = Encoding.UTF8.GetBytes(texte)
        Return Convert.ToBase64String(des.CreateEncryptor.TransformFinalBlock(donnees, 0, donnees.Length))
    End Function

End Class

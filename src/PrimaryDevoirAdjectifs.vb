' Builds the paths to the questionnaire's text files under SYVEBEX\Questionnaire\Devoir and loads
' three of them into string arrays as soon as the form is constructed. All of this happens in
' field initializers, which run before the constructor body and so before InitializeComponent. The
' Dispose override releases the designer component container and then always hands off to the base
' form.
Imports System.IO
Partial Public Class PrimaryDevoirAdjectifs
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

#Region "#0# Declaration, Fichier et Creation Dictionnaire"
    ''' <summary>
    ''' chemin has no initializer, so it is still Nothing while the field initializers below run; VB
    ''' concatenation treats Nothing as an empty string, so every path begins with "\SYVEBEX", which
    ''' resolves from the root of the current drive.
    ''' </summary>
    Dim chemin As String

    'Fichier
    '1. Dossier SYVEBEX dans le dossier principal pour stocker tous les fichiers txt
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "GestionDevoirPrimaire" & ".txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "Matiere" & ".txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "Lecon" & ".txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "OptionResultat" & ".txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionLettreMot" & ".txt"
    Private textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionArticleGenre" & ".txt"
    Private textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionAntoSynoHomo" & ".txt"
    Private textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionPresentFuturImparfait" & ".txt"
    Private textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionPasseSimpleComposePlusque" & ".txt"
    Private textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionPronom" & ".txt"
    Private textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionAccord" & ".txt"
    Private textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionAnalyseGrammaticale" & ".txt"
    Private textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionOrthographeAdverbe" & ".txt"
    Private textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionVerbe" & ".txt"
    Private textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\" & "QuestionAdjectifs" & ".txt"
    Private textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\" & "Nom" & ".txt"
    Private textfile17 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\" & "Question" & ".txt"

    ''' <summary>
    ''' If any of these three files or its folder is missing, File.ReadAllLines throws during
    ''' construction and the form is never created; each array holds one entry per line of its file.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "Matiere" & ".txt")
    Dim Lecon() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "Lecon" & ".txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\" & "OptionResultat" & ".txt")
    ''' <summary>
    ''' These items start as Nothing, because they are declared without any value.
    ''' </summary>
    Dim Nom, QuestionLettreMot, QuestionArticleGenre, QuestionAntoSynoHomo, QuestionPresentFuturImparfait, QuestionPasseSimpleComposePlusque, QuestionAccord, QuestionAnalyseGrammaticale,
    QuestionOrthographeAdverbe, QuestionVerbe, QuestionAdjectifs, QuestionPronom As ListViewItem

    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

#End Region

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's disposal run even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only when the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Builds a form whose constructor composes absolute paths under chemin for the homework text files
' and loads three of those files into line arrays before the designer controls are created.
' Dispose releases the designer component container and then the base form.
Imports System.IO
Partial Public Class PrimaryDevoirLettreMot
    Inherits System.Windows.Forms.Form

    Public sub New
        MyBase.New()
        ' Only path strings are stored here; no file is opened, so these files may be absent at
        ' construction time.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"	
            textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"	
            textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"	
            textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"	
            textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt"	
            textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt"	
            textfile7 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt"	
            textfile8 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt"	
            textfile9 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt"	
            textfile10 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt"	
            textfile11 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"	
            textfile12 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt"	
            textfile13 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt"	
            textfile14 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt"	
            textfile15 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt"	
            ' These two paths sit one folder deeper, in a nested Devoir\Devoir directory.
            textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"	
            textfile17 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Question.txt"	
        ' ReadAllLines throws if a file is missing, so construction stops before
        ' InitializeComponent runs; each text line becomes one array element.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")	
            Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")	
            OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")	
        InitializeComponent
    End Sub
    'The form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running this in Finally ensures base cleanup happens even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
End Class

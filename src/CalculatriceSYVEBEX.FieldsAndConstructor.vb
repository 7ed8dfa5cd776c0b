' Windows form that reads two question-folder text files into line arrays as it is created, and
' keeps their paths and a table of digit characters; designer components are released on dispose.
Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\FigureEtFormule.txt"
    ''' <summary>
    ''' Read when the form is constructed, one entry per line; a missing file makes New throw.
    ''' </summary>
    Dim ChoixObjet() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")
    Dim FigureEtFormule() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE1\FigureEtFormule.txt")
    Dim DesChiffres() As Char = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally so base cleanup runs even if component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

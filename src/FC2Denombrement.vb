' Declares a Windows Forms dialog whose controls are listed in groups after four TabPage fields,
' plus a TabControl, two timers and picture boxes. Most groups hold input and answer text boxes, a
' masque box, a Chrono box, an appreciation label, and an operation and a response button. The
' constructor calls InitializeComponent, and Dispose releases the components container before the
' base form. A block of Double fields at the end gives every handler in the class shared numeric
' state that persists between events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FC2Denombrement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so it must run
    ''' before any code in the constructor or elsewhere reads them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'FC2Denombrement remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even if disposing the container throws,
        ' so the window handle and base resources are always released.
        Try
            ' disposing is True only for an explicit Dispose call, not for finalization, and
            ' managed objects may only be touched in that case. The Nothing test covers a form
            ' that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes every component registered in it, such as
                ' the two timers when they were added to it, which stops their Tick events after
                ' the form closes.
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can update these
    ''' text boxes directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' WithEvents lets handlers bind with Handles clauses. Assigning a new control to one of these
    ''' fields moves those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents masque4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents CalculPliste As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents pListe As System.Windows.Forms.TextBox
    Friend WithEvents nPliste As System.Windows.Forms.TextBox
    Friend WithEvents Reponse4 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse4Ok As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TamponPListe As System.Windows.Forms.TextBox
    Friend WithEvents Chrono4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents appreciation4 As System.Windows.Forms.Label
    Friend WithEvents BtnOperation4 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse4 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each page's fields follow its TabPage declaration, and the pages appear in the order 4, 3,
    ''' 2, 1. The fields are named per page (Reponse3, Chrono3, appreciation3), so code for one page
    ''' must use that page's own set.
    ''' </summary>
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents masque3 As System.Windows.Forms.TextBox
    Friend WithEvents Factoriel3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ValeurFacto2 As System.Windows.Forms.TextBox
    Friend WithEvents ValeurFacto As System.Windows.Forms.TextBox
    Friend WithEvents Factoriel2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Factoriel As System.Windows.Forms.TextBox
    Friend WithEvents Reponse3 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse3Ok As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TamponFacto As System.Windows.Forms.TextBox
    Friend WithEvents Chrono3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents appreciation3 As System.Windows.Forms.Label
    Friend WithEvents BtnOperation3 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse3 As System.Windows.Forms.Button
    ''' <summary>
    ''' This group's answer-check boxes are named Reponse1 and Reponse1Ok, not Reponse2. Go by the
    ''' group, not the digit, when wiring this page.
    ''' </summary>
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents masque2 As System.Windows.Forms.TextBox
    Friend WithEvents Combinaison22 As System.Windows.Forms.TextBox
    Friend WithEvents Combinaison2 As System.Windows.Forms.TextBox
    Friend WithEvents Combinaison11 As System.Windows.Forms.TextBox
    Friend WithEvents ValeurPC As System.Windows.Forms.TextBox
    Friend WithEvents ValeurNPC As System.Windows.Forms.TextBox
    Friend WithEvents ValeurNC As System.Windows.Forms.TextBox
    Friend WithEvents ReponseCombinaison As System.Windows.Forms.TextBox
    Friend WithEvents Combinaison1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents nCombinaison1 As System.Windows.Forms.TextBox
    Friend WithEvents pCombinaison1 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse1 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse1Ok As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents chrono2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents appreciation2 As System.Windows.Forms.Label
    Friend WithEvents BtnOperation2 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse2 As System.Windows.Forms.Button
    ''' <summary>
    ''' The first page's result fields carry no digit (reponse, reponseOk, Chrono, appreciation),
    ''' unlike pages 2 to 4.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ValeurP As System.Windows.Forms.TextBox
    Friend WithEvents ValeurN As System.Windows.Forms.TextBox
    Friend WithEvents ReponseArrange As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents nArrange1 As System.Windows.Forms.TextBox
    Friend WithEvents pArrange1 As System.Windows.Forms.TextBox
    Friend WithEvents reponse As System.Windows.Forms.TextBox
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents reponseOk As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents S2 As System.Windows.Forms.TextBox
    Friend WithEvents appreciation As System.Windows.Forms.Label
    Friend WithEvents BtnOperation1 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse1 As System.Windows.Forms.Button
    ''' <summary>
    ''' TabControl1 is the container for the TabPage fields. Which page is shown is set by its
    ''' SelectedIndex or SelectedTab.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents masque1 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange22 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange2 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange11 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Class-level Dim fields are Private and start at 0.0. One set serves the whole form instance,
    ''' so a value written while handling one tab stays visible to the others.
    ''' </summary>
    Dim a, b, c, d As Double
    Dim a1, b1, c1, d1 As Double
    Dim a2, b2, c2, d2 As Double
    Dim a3, b3, c3, d3 As Double
    ''' <summary>
    ''' Double arithmetic never raises OverflowException. A result past about 1.8E308 becomes
    ''' PositiveInfinity. Whole numbers above 2^53 stop being exact, so 2^53 + 1 rounds back to
    ''' 9007199254740992.
    ''' </summary>
    Dim x As Double
    Dim y As Double
    Dim z As Double
    Dim dx As Double
    Dim dy As Double
    Dim dz As Double
    Dim k As Double
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double
    Dim m, n, p As Double
    Dim m1, n1, p1 As Double
    ''' <summary>
    ''' i is a Double, so a For loop over it counts with floating-point steps. That is exact for
    ''' whole-number steps below 2^53.
    ''' </summary>
    Dim i As Double
    Dim arrangement As Double
End Class

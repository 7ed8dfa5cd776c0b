' Declares a designer-generated Windows Forms form: its controls, plus a large set of Double,
' String, Integer and ListViewItem fields that its event code can share. Each control is held in a
' Friend WithEvents field, so code in the same assembly can reach it and methods can bind to its
' events through Handles clauses. The value fields are instance state: every method of one form
' instance reads and writes the same copies, and their values persist from one event to the next.
' Text in the TextBoxes is always a String, so any numeric work with the Double fields needs a
' conversion between the two.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a different TextBox to it detaches the
    ''' Handles-bound handlers from the old control and binds them to the new one. Setting it to
    ''' Nothing leaves those handlers with no source. The same rule holds for every WithEvents field
    ''' below.
    ''' </summary>
    Friend WithEvents Lon1 As System.Windows.Forms.TextBox
    Friend WithEvents Lon2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnValider As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents SolutionQuestion As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the thread that runs the form's message loop,
    ''' and only while Enabled is True. A Tick handler can therefore update these controls directly.
    ''' Tick never fires while another handler on that thread is still running.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DistMN As System.Windows.Forms.TextBox
    Friend WithEvents DistAC As System.Windows.Forms.TextBox
    Friend WithEvents Enoncer As System.Windows.Forms.Label
    Friend WithEvents masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents RaterSurface As System.Windows.Forms.Label
    Friend WithEvents RaterPerimetre As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing until an entry is chosen,
    ''' so code reading the choice has to allow for that state.
    ''' </summary>
    Friend WithEvents Choix As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents S1 As System.Windows.Forms.TextBox
    Friend WithEvents Hauteur As System.Windows.Forms.TextBox
    Friend WithEvents Lon3 As System.Windows.Forms.TextBox
    Friend WithEvents Haut As System.Windows.Forms.TextBox
    Friend WithEvents Masquer3 As System.Windows.Forms.TextBox
    Friend WithEvents Acollade As System.Windows.Forms.PictureBox
    Friend WithEvents Tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TriangleQuelconque As System.Windows.Forms.PictureBox
    Friend WithEvents TriangleIsocele As System.Windows.Forms.PictureBox
    Friend WithEvents TriangleEquilateral As System.Windows.Forms.PictureBox
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents Image2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time. Adding an item that is already in
    ''' a list raises an ArgumentException, so an item shown here must be removed or cloned before
    ''' it can go into ListView2.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Ordre As System.Windows.Forms.TextBox
    Friend WithEvents Demonstration As System.Windows.Forms.Label
    Friend WithEvents DistBN As System.Windows.Forms.TextBox
    Friend WithEvents DistBM As System.Windows.Forms.TextBox
    Friend WithEvents S2 As System.Windows.Forms.TextBox
    Friend WithEvents Formule As System.Windows.Forms.Label
    Friend WithEvents Solution As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TabControl shows one TabPage at a time. Controls on the hidden pages keep their Text and
    ''' other property values, so reading them still returns what was last set there.
    ''' </summary>
    Friend WithEvents Systeme As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Determinant As System.Windows.Forms.TextBox
    Friend WithEvents DeterminantY As System.Windows.Forms.TextBox
    Friend WithEvents DeterminantX As System.Windows.Forms.TextBox
    Friend WithEvents solutiony As System.Windows.Forms.TextBox
    Friend WithEvents solutionx As System.Windows.Forms.TextBox
    Friend WithEvents DeterminantY2 As System.Windows.Forms.TextBox
    Friend WithEvents DeterminantX2 As System.Windows.Forms.TextBox
    Friend WithEvents Determinant2 As System.Windows.Forms.TextBox
    Friend WithEvents solutiony2 As System.Windows.Forms.TextBox
    Friend WithEvents solutionx2 As System.Windows.Forms.TextBox
    Friend WithEvents solutiony3 As System.Windows.Forms.TextBox
    Friend WithEvents solutionx3 As System.Windows.Forms.TextBox
    Friend WithEvents Subtitu1 As System.Windows.Forms.TextBox
    Friend WithEvents equa1 As System.Windows.Forms.TextBox
    Friend WithEvents equa2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Subtitu3 As System.Windows.Forms.TextBox
    Friend WithEvents Subtitu2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Subtitu4 As System.Windows.Forms.TextBox
    Friend WithEvents Subtitu5 As System.Windows.Forms.TextBox
    Friend WithEvents Subtitu6 As System.Windows.Forms.TextBox
    Friend WithEvents Lineairey2 As System.Windows.Forms.TextBox
    Friend WithEvents Lineairey As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Coefy1 As System.Windows.Forms.TextBox
    Friend WithEvents Coefy2 As System.Windows.Forms.TextBox
    Friend WithEvents factox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents factoa4 As System.Windows.Forms.TextBox
    Friend WithEvents factoa3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents factox4 As System.Windows.Forms.TextBox
    Friend WithEvents factox3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents Puissances As System.Windows.Forms.TabControl
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents puinbrea As System.Windows.Forms.TextBox
    Friend WithEvents puia As System.Windows.Forms.TextBox
    Friend WithEvents calpuisance As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents masquerpuissance As System.Windows.Forms.TextBox
    Friend WithEvents puiAdd1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents PuiAddb2 As System.Windows.Forms.TextBox
    Friend WithEvents PuiAdda1 As System.Windows.Forms.TextBox
    Friend WithEvents puiAdd2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents PuiAddb1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents PuiAdd As System.Windows.Forms.TextBox
    Friend WithEvents PuiAdda2 As System.Windows.Forms.TextBox
    Friend WithEvents masquepuissanceaddition As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents masquemultiplication As System.Windows.Forms.TextBox
    Friend WithEvents masquedivision As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents cacher2 As System.Windows.Forms.TextBox
    Friend WithEvents cacher3 As System.Windows.Forms.TextBox
    Friend WithEvents cacher4 As System.Windows.Forms.TextBox
    Friend WithEvents cacher6 As System.Windows.Forms.TextBox
    Friend WithEvents Masquefrac As System.Windows.Forms.TextBox
    Friend WithEvents cacher5 As System.Windows.Forms.TextBox

#Region "Variables"

    ''' <summary>
    ''' At class level, Dim makes each field in this region Private to the form, and each form
    ''' instance holds its own copy. Unassigned Double fields start at 0 and String fields at
    ''' Nothing. Any value written by one event handler is still there when another runs, so a
    ''' method that relies on a field must set it first or accept whatever an earlier event left
    ''' behind.
    ''' </summary>
    Dim chemin As String
    Dim a As Double
    Dim b As Double
    Dim c As Double
    Dim a1 As Double
    Dim b1 As Double
    Dim c1 As Double
    Dim x As Double
    Dim y As Double
    Dim d As Double
    Dim dx As Double
    Dim dy As Double
    Dim k As Double
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double
    Dim n1 As String
    Dim n2 As String
    Dim n3 As String
    Dim n4 As String
    Dim n5 As String
    Dim n6 As String
    ''' <summary>
    ''' These fields hold binary floating-point values, so results that are exact on paper may
    ''' differ in the last digit. For example, 0.1 + 0.2 gives 0.30000000000000004, which is not =
    ''' 0.3. Comparing against an expected answer needs rounding or a tolerance.
    ''' </summary>
    Dim cosa As Double
    Dim cosb As Double
    Dim cosc As Double
    Dim sina As Double
    Dim sinb As Double
    Dim sinc As Double
    Dim tana As Double
    Dim tanb As Double
    Dim tanc As Double
    Dim ab As Double
    Dim ac As Double
    Dim bc As Double
    Dim ad As Double
    Dim bm As Double
    Dim mn As Double
    Dim ba As Double
    Dim bn As Double
    Dim p1 As Double
    Dim p2 As Double
    Dim p3 As Double
    Dim p4 As Double
    Dim p5 As Double
    Dim p6 As Double
    Dim p7 As Double
    Dim p8 As Double
    Dim p9 As Double
    Dim p10 As Double
    Dim p11 As Double
    Dim p12 As Double
    Dim p13 As Double
    Dim F1 As Double
    Dim F2 As Double
    Dim F3 As Double
    Dim F4 As Double
    Dim F5 As Double
    Dim F6 As Double
    Dim F7 As Double
    Dim F8 As Double
    Dim F9 As Double
    Dim F10 As Double
    Dim F11 As Double
    Dim F12 As Double
    Dim F13 As Double
    ''' <summary>
    ''' Division on Doubles never throws. Dividing a nonzero value by 0 gives positive or negative
    ''' infinity, and 0 / 0 gives NaN. Mod with a zero Double divisor also gives NaN, so these
    ''' fields can end up holding such values when a divisor is zero.
    ''' </summary>
    Dim quotient As Double
    Dim quotient1 As Double
    Dim quotient2 As Double
    Dim reste As Double
    Dim reste1 As Double
    Dim reste2 As Double
    ''' <summary>
    ''' As Doubles, these fields hold whole numbers exactly only up to 2^53, which is
    ''' 9,007,199,254,740,992. Above that, not every integer can be stored, so equality and
    ''' remainder checks on very large values can give unexpected results.
    ''' </summary>
    Dim PGCD1 As Double
    Dim PGCD2 As Double
    Dim PGCD As Double

    Dim r1 As Double
    Dim r2 As Double
    Dim r3 As Double
    Dim r4 As Double
    Dim r5 As Double
    Dim r6 As Double
    Dim r7 As Double
    Dim r8 As Double
    Dim r9 As Double
    Dim r10 As Double
    Dim r11 As Double
    Dim r12 As Double
    Dim r13 As Double
    Dim r14 As Double
    Dim r15 As Double
    Dim r16 As Double
    Dim r17 As Double
    Dim r18 As Double
    Dim r19 As Double
    Dim r20 As Double
    Dim r21 As Double

    Dim q1 As Double
    Dim q2 As Double
    Dim q3 As Double
    Dim q4 As Double
    Dim q5 As Double
    Dim q6 As Double
    Dim q7 As Double
    Dim q8 As Double
    Dim q9 As Double
    Dim q10 As Double
    Dim q11 As Double
    Dim q12 As Double
    Dim q13 As Double
    Dim q14 As Double
    Dim q15 As Double
    Dim q16 As Double
    Dim q17 As Double
    Dim q18 As Double
    Dim q19 As Double
    Dim q20 As Double
    Dim q21 As Double

    Dim i As Integer
    ''' <summary>
    ''' These fields keep a reference to whatever item was last assigned. Reassigning one does not
    ''' remove the earlier item from any ListView it was added to.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem

#End Region
End Class

' Declares the controls of a Windows Forms window and the state its methods share; nothing here
' runs by itself, since the file holds only field declarations. The controls are Friend
' WithEvents, so any method of the class whose Handles clause names one of them is wired to that
' control's events once an object is assigned to the field, and follows the field if it is later
' reassigned. Every field here is Nothing, or 0 for the Integers, until something assigns it, so a
' control must be created and assigned before any handler or load code reads it. Being Partial,
' all declarations of this class in the assembly compile into one type, so every method of the
' form sees these fields. The designer attribute marks the class as one the Windows Forms designer
' maintains.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrimaireDevoirSoustraction
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form, and WithEvents is what lets a Handles clause name them; assigning a new control object
    ''' through the field detaches handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Label takes no focus and raises no text-entry events, so what it shows changes only when
    ''' code assigns its Text.
    ''' </summary>
    Friend WithEvents Signe As System.Windows.Forms.Label
    Friend WithEvents Egal As System.Windows.Forms.Label
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Click on a Button also fires from the keyboard, when it has focus and Space is pressed or
    ''' when it is the form's AcceptButton and Enter is pressed, so a Click handler here must cope
    ''' with being triggered without the mouse.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox.Text is always a String, so code that computes or compares numbers with what is
    ''' typed here must convert it first; a conversion such as CInt throws InvalidCastException on
    ''' non-numeric text, while Integer.TryParse returns False and leaves the target at 0.
    ''' </summary>
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox has SelectedIndex -1 and SelectedItem Nothing while no entry is chosen, so code
    ''' reading this box, or MatiereFait and LessonFait, has to handle that case before using the
    ''' selection.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so Tick handlers can update
    ''' controls such as Chrono directly without Invoke; it raises nothing until Enabled is True or
    ''' Start is called, and a handler that runs longer than Interval delays later ticks instead of
    ''' overlapping them.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' In Details view a ListView shows one SubItem per ColumnHeader, so a row with more SubItems
    ''' than the list has columns hides the extra ones, and a row with fewer leaves the remaining
    ''' cells blank.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The short type names from here on resolve to the same System.Windows.Forms types as the
    ''' fully qualified names above, so TextBox and System.Windows.Forms.TextBox are one type.
    ''' </summary>
    Friend WithEvents OperationFait As TextBox
    Friend WithEvents ListView2 As ListView
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    ''' <summary>
    ''' Items.Clear removes rows but keeps the ColumnHeaders, so a list can be emptied and refilled
    ''' without rebuilding its columns.
    ''' </summary>
    Friend WithEvents ListView3 As ListView
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader32 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader36 As ColumnHeader
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Friend WithEvents ColumnHeader39 As ColumnHeader
    Friend WithEvents ListView4 As ListView
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents ColumnHeader41 As ColumnHeader
    Friend WithEvents ColumnHeader42 As ColumnHeader
    Friend WithEvents ColumnHeader43 As ColumnHeader
    Friend WithEvents ColumnHeader44 As ColumnHeader
    Friend WithEvents ColumnHeader45 As ColumnHeader
    Friend WithEvents ColumnHeader46 As ColumnHeader
    Friend WithEvents ColumnHeader47 As ColumnHeader
    Friend WithEvents ColumnHeader48 As ColumnHeader
    Friend WithEvents ColumnHeader49 As ColumnHeader
    Friend WithEvents ColumnHeader50 As ColumnHeader
    Friend WithEvents ColumnHeader51 As ColumnHeader
    Friend WithEvents ColumnHeader52 As ColumnHeader
    Friend WithEvents Temps As TextBox
    Friend WithEvents Reponse2 As TextBox
    Friend WithEvents Reponse2Ok As TextBox
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Items.Add puts the new row at the end and returns it, unless Sorting is set, in which case
    ''' the list reorders rows by their Text and the new row may land elsewhere.
    ''' </summary>
    Friend WithEvents ListView23 As ListView
    Friend WithEvents ColumnHeader287 As ColumnHeader
    Friend WithEvents ColumnHeader288 As ColumnHeader
    Friend WithEvents ColumnHeader289 As ColumnHeader
    Friend WithEvents ColumnHeader290 As ColumnHeader
    Friend WithEvents ColumnHeader291 As ColumnHeader
    Friend WithEvents ColumnHeader292 As ColumnHeader
    Friend WithEvents ColumnHeader293 As ColumnHeader
    Friend WithEvents ColumnHeader294 As ColumnHeader
    Friend WithEvents ColumnHeader295 As ColumnHeader
    Friend WithEvents ColumnHeader296 As ColumnHeader
    Friend WithEvents ColumnHeader297 As ColumnHeader
    Friend WithEvents ColumnHeader298 As ColumnHeader
    Friend WithEvents ColumnHeader299 As ColumnHeader
    Friend WithEvents ListView22 As ListView
    Friend WithEvents ColumnHeader274 As ColumnHeader
    Friend WithEvents ColumnHeader275 As ColumnHeader
    Friend WithEvents ColumnHeader276 As ColumnHeader
    Friend WithEvents ColumnHeader277 As ColumnHeader
    Friend WithEvents ColumnHeader278 As ColumnHeader
    Friend WithEvents ColumnHeader279 As ColumnHeader
    Friend WithEvents ColumnHeader280 As ColumnHeader
    Friend WithEvents ColumnHeader281 As ColumnHeader
    Friend WithEvents ColumnHeader282 As ColumnHeader
    Friend WithEvents ColumnHeader283 As ColumnHeader
    Friend WithEvents ColumnHeader284 As ColumnHeader
    Friend WithEvents ColumnHeader285 As ColumnHeader
    Friend WithEvents ColumnHeader286 As ColumnHeader
    Friend WithEvents ListView21 As ListView
    Friend WithEvents ColumnHeader261 As ColumnHeader
    Friend WithEvents ColumnHeader262 As ColumnHeader
    Friend WithEvents ColumnHeader263 As ColumnHeader
    Friend WithEvents ColumnHeader264 As ColumnHeader
    Friend WithEvents ColumnHeader265 As ColumnHeader
    Friend WithEvents ColumnHeader266 As ColumnHeader
    Friend WithEvents ColumnHeader267 As ColumnHeader
    Friend WithEvents ColumnHeader268 As ColumnHeader
    Friend WithEvents ColumnHeader269 As ColumnHeader
    Friend WithEvents ColumnHeader270 As ColumnHeader
    Friend WithEvents ColumnHeader271 As ColumnHeader
    Friend WithEvents ColumnHeader272 As ColumnHeader
    Friend WithEvents ColumnHeader273 As ColumnHeader
    Friend WithEvents ListView20 As ListView
    Friend WithEvents ColumnHeader248 As ColumnHeader
    Friend WithEvents ColumnHeader249 As ColumnHeader
    Friend WithEvents ColumnHeader250 As ColumnHeader
    Friend WithEvents ColumnHeader251 As ColumnHeader
    Friend WithEvents ColumnHeader252 As ColumnHeader
    Friend WithEvents ColumnHeader253 As ColumnHeader
    Friend WithEvents ColumnHeader254 As ColumnHeader
    Friend WithEvents ColumnHeader255 As ColumnHeader
    Friend WithEvents ColumnHeader256 As ColumnHeader
    Friend WithEvents ColumnHeader257 As ColumnHeader
    Friend WithEvents ColumnHeader258 As ColumnHeader
    Friend WithEvents ColumnHeader259 As ColumnHeader
    Friend WithEvents ColumnHeader260 As ColumnHeader
    ''' <summary>
    ''' The numbers in header names do not follow one run per list: after ListView19 come
    ''' ColumnHeader235 to 244 and then 161 to 169, so a header's name alone does not show which
    ''' list it is attached to.
    ''' </summary>
    Friend WithEvents ListView19 As ListView
    Friend WithEvents ColumnHeader235 As ColumnHeader
    Friend WithEvents ColumnHeader236 As ColumnHeader
    Friend WithEvents ColumnHeader237 As ColumnHeader
    Friend WithEvents ColumnHeader238 As ColumnHeader
    Friend WithEvents ColumnHeader239 As ColumnHeader
    Friend WithEvents ColumnHeader240 As ColumnHeader
    Friend WithEvents ColumnHeader241 As ColumnHeader
    Friend WithEvents ColumnHeader242 As ColumnHeader
    Friend WithEvents ColumnHeader243 As ColumnHeader
    Friend WithEvents ColumnHeader244 As ColumnHeader
    Friend WithEvents ColumnHeader161 As ColumnHeader
    Friend WithEvents ColumnHeader162 As ColumnHeader
    Friend WithEvents ColumnHeader163 As ColumnHeader
    Friend WithEvents ColumnHeader164 As ColumnHeader
    Friend WithEvents ColumnHeader165 As ColumnHeader
    Friend WithEvents ColumnHeader166 As ColumnHeader
    Friend WithEvents ColumnHeader167 As ColumnHeader
    Friend WithEvents ColumnHeader168 As ColumnHeader
    Friend WithEvents ColumnHeader169 As ColumnHeader
    Friend WithEvents ListView12 As ListView
    Friend WithEvents ColumnHeader144 As ColumnHeader
    Friend WithEvents ColumnHeader145 As ColumnHeader
    Friend WithEvents ColumnHeader146 As ColumnHeader
    Friend WithEvents ColumnHeader147 As ColumnHeader
    Friend WithEvents ColumnHeader148 As ColumnHeader
    Friend WithEvents ColumnHeader149 As ColumnHeader
    Friend WithEvents ColumnHeader150 As ColumnHeader
    Friend WithEvents ColumnHeader151 As ColumnHeader
    Friend WithEvents ColumnHeader152 As ColumnHeader
    Friend WithEvents ColumnHeader153 As ColumnHeader
    Friend WithEvents ColumnHeader154 As ColumnHeader
    Friend WithEvents ColumnHeader155 As ColumnHeader
    Friend WithEvents ColumnHeader156 As ColumnHeader
    Friend WithEvents ListView11 As ListView
    Friend WithEvents ColumnHeader131 As ColumnHeader
    Friend WithEvents ColumnHeader132 As ColumnHeader
    Friend WithEvents ColumnHeader133 As ColumnHeader
    Friend WithEvents ColumnHeader134 As ColumnHeader
    Friend WithEvents ColumnHeader135 As ColumnHeader
    Friend WithEvents ColumnHeader136 As ColumnHeader
    Friend WithEvents ColumnHeader137 As ColumnHeader
    Friend WithEvents ColumnHeader138 As ColumnHeader
    Friend WithEvents ColumnHeader139 As ColumnHeader
    Friend WithEvents ColumnHeader140 As ColumnHeader
    Friend WithEvents ColumnHeader141 As ColumnHeader
    Friend WithEvents ColumnHeader142 As ColumnHeader
    Friend WithEvents ColumnHeader143 As ColumnHeader
    Friend WithEvents ListView10 As ListView
    Friend WithEvents ColumnHeader118 As ColumnHeader
    Friend WithEvents ColumnHeader119 As ColumnHeader
    Friend WithEvents ColumnHeader120 As ColumnHeader
    Friend WithEvents ColumnHeader121 As ColumnHeader
    Friend WithEvents ColumnHeader122 As ColumnHeader
    Friend WithEvents ColumnHeader123 As ColumnHeader
    Friend WithEvents ColumnHeader124 As ColumnHeader
    Friend WithEvents ColumnHeader125 As ColumnHeader
    Friend WithEvents ColumnHeader126 As ColumnHeader
    Friend WithEvents ColumnHeader127 As ColumnHeader
    Friend WithEvents ColumnHeader128 As ColumnHeader
    Friend WithEvents ColumnHeader129 As ColumnHeader
    Friend WithEvents ColumnHeader130 As ColumnHeader
    Friend WithEvents ListView9 As ListView
    Friend WithEvents ColumnHeader105 As ColumnHeader
    Friend WithEvents ColumnHeader106 As ColumnHeader
    Friend WithEvents ColumnHeader107 As ColumnHeader
    Friend WithEvents ColumnHeader108 As ColumnHeader
    Friend WithEvents ColumnHeader109 As ColumnHeader
    Friend WithEvents ColumnHeader110 As ColumnHeader
    Friend WithEvents ColumnHeader111 As ColumnHeader
    Friend WithEvents ColumnHeader112 As ColumnHeader
    Friend WithEvents ColumnHeader113 As ColumnHeader
    Friend WithEvents ColumnHeader114 As ColumnHeader
    Friend WithEvents ColumnHeader115 As ColumnHeader
    Friend WithEvents ColumnHeader116 As ColumnHeader
    Friend WithEvents ColumnHeader117 As ColumnHeader
    Friend WithEvents ListView8 As ListView
    Friend WithEvents ColumnHeader92 As ColumnHeader
    Friend WithEvents ColumnHeader93 As ColumnHeader
    Friend WithEvents ColumnHeader94 As ColumnHeader
    Friend WithEvents ColumnHeader95 As ColumnHeader
    Friend WithEvents ColumnHeader96 As ColumnHeader
    Friend WithEvents ColumnHeader97 As ColumnHeader
    Friend WithEvents ColumnHeader98 As ColumnHeader
    Friend WithEvents ColumnHeader99 As ColumnHeader
    Friend WithEvents ColumnHeader100 As ColumnHeader
    Friend WithEvents ColumnHeader101 As ColumnHeader
    Friend WithEvents ColumnHeader102 As ColumnHeader
    Friend WithEvents ColumnHeader103 As ColumnHeader
    Friend WithEvents ColumnHeader104 As ColumnHeader
    Friend WithEvents ListView7 As ListView
    Friend WithEvents ColumnHeader79 As ColumnHeader
    Friend WithEvents ColumnHeader80 As ColumnHeader
    Friend WithEvents ColumnHeader81 As ColumnHeader
    Friend WithEvents ColumnHeader82 As ColumnHeader
    Friend WithEvents ColumnHeader83 As ColumnHeader
    Friend WithEvents ColumnHeader84 As ColumnHeader
    Friend WithEvents ColumnHeader85 As ColumnHeader
    Friend WithEvents ColumnHeader86 As ColumnHeader
    Friend WithEvents ColumnHeader87 As ColumnHeader
    Friend WithEvents ColumnHeader88 As ColumnHeader
    Friend WithEvents ColumnHeader89 As ColumnHeader
    Friend WithEvents ColumnHeader90 As ColumnHeader
    Friend WithEvents ColumnHeader91 As ColumnHeader
    Friend WithEvents ListView6 As ListView
    Friend WithEvents ColumnHeader66 As ColumnHeader
    Friend WithEvents ColumnHeader67 As ColumnHeader
    Friend WithEvents ColumnHeader68 As ColumnHeader
    Friend WithEvents ColumnHeader69 As ColumnHeader
    Friend WithEvents ColumnHeader70 As ColumnHeader
    Friend WithEvents ColumnHeader71 As ColumnHeader
    Friend WithEvents ColumnHeader72 As ColumnHeader
    Friend WithEvents ColumnHeader73 As ColumnHeader
    Friend WithEvents ColumnHeader74 As ColumnHeader
    Friend WithEvents ColumnHeader75 As ColumnHeader
    Friend WithEvents ColumnHeader76 As ColumnHeader
    Friend WithEvents ColumnHeader77 As ColumnHeader
    Friend WithEvents ColumnHeader78 As ColumnHeader
    Friend WithEvents ListView5 As ListView
    Friend WithEvents ColumnHeader53 As ColumnHeader
    Friend WithEvents ColumnHeader54 As ColumnHeader
    Friend WithEvents ColumnHeader55 As ColumnHeader
    Friend WithEvents ColumnHeader56 As ColumnHeader
    Friend WithEvents ColumnHeader57 As ColumnHeader
    Friend WithEvents ColumnHeader58 As ColumnHeader
    Friend WithEvents ColumnHeader59 As ColumnHeader
    Friend WithEvents ColumnHeader60 As ColumnHeader
    Friend WithEvents ColumnHeader61 As ColumnHeader
    Friend WithEvents ColumnHeader62 As ColumnHeader
    Friend WithEvents ColumnHeader63 As ColumnHeader
    Friend WithEvents ColumnHeader64 As ColumnHeader
    Friend WithEvents ColumnHeader65 As ColumnHeader
    Friend WithEvents ListView24 As ListView
    Friend WithEvents ColumnHeader300 As ColumnHeader
    Friend WithEvents ColumnHeader301 As ColumnHeader
    Friend WithEvents ColumnHeader302 As ColumnHeader
    Friend WithEvents ColumnHeader303 As ColumnHeader
    Friend WithEvents ColumnHeader304 As ColumnHeader
    Friend WithEvents ColumnHeader305 As ColumnHeader
    Friend WithEvents ColumnHeader306 As ColumnHeader
    Friend WithEvents ColumnHeader307 As ColumnHeader
    Friend WithEvents ColumnHeader308 As ColumnHeader
    Friend WithEvents ColumnHeader309 As ColumnHeader
    Friend WithEvents ColumnHeader310 As ColumnHeader
    Friend WithEvents ColumnHeader311 As ColumnHeader
    Friend WithEvents ColumnHeader312 As ColumnHeader
    Friend WithEvents ListView25 As ListView
    Friend WithEvents ColumnHeader313 As ColumnHeader
    Friend WithEvents ColumnHeader314 As ColumnHeader
    Friend WithEvents ColumnHeader315 As ColumnHeader
    Friend WithEvents ColumnHeader316 As ColumnHeader
    Friend WithEvents ColumnHeader317 As ColumnHeader
    Friend WithEvents ColumnHeader318 As ColumnHeader
    Friend WithEvents ColumnHeader319 As ColumnHeader
    Friend WithEvents ColumnHeader320 As ColumnHeader
    Friend WithEvents ColumnHeader321 As ColumnHeader
    Friend WithEvents ColumnHeader322 As ColumnHeader
    Friend WithEvents ColumnHeader323 As ColumnHeader
    Friend WithEvents ColumnHeader324 As ColumnHeader
    Friend WithEvents ColumnHeader325 As ColumnHeader
    Friend WithEvents ListView26 As ListView
    Friend WithEvents ColumnHeader326 As ColumnHeader
    Friend WithEvents ColumnHeader327 As ColumnHeader
    Friend WithEvents ColumnHeader328 As ColumnHeader
    Friend WithEvents ColumnHeader329 As ColumnHeader
    Friend WithEvents ColumnHeader330 As ColumnHeader
    Friend WithEvents ColumnHeader331 As ColumnHeader
    Friend WithEvents ColumnHeader332 As ColumnHeader
    Friend WithEvents ColumnHeader333 As ColumnHeader
    Friend WithEvents ColumnHeader334 As ColumnHeader
    Friend WithEvents ColumnHeader335 As ColumnHeader
    Friend WithEvents ColumnHeader336 As ColumnHeader
    Friend WithEvents ColumnHeader337 As ColumnHeader
    Friend WithEvents ColumnHeader338 As ColumnHeader

    ''' <summary>
    ''' Dim at class level declares a Private field, so unlike the Friend controls these are visible
    ''' only inside this class, and they keep their values for the whole life of the form instance,
    ''' across every event handler.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Declared without bounds, these arrays are Nothing until an array is assigned, so reading
    ''' Length or an element before then throws NullReferenceException; once assigned, valid indexes
    ''' run from 0 to Length - 1, so a 3-element array takes 0, 1 and 2, and index 3 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    ''' <summary>
    ''' These Integer fields start at 0 for each new form instance and, being fields rather than
    ''' locals, keep whatever a handler last wrote until another changes it; with Visual Basic's
    ''' default overflow checking, arithmetic that goes past 2,147,483,647 throws OverflowException
    ''' instead of wrapping.
    ''' </summary>
    Dim i As Integer
    Dim i1 As Integer
    Dim y As Integer
    Dim y1 As Integer
    Dim z As Integer
    Dim z1 As Integer
    Dim p As Integer
    Dim p1 As Integer
    Dim q As Integer
    Dim q1 As Integer
    Dim k As Integer
    Dim k1 As Integer
    Dim m As Integer
    Dim m1 As Integer
    Dim n As Integer
    Dim n1 As Integer
    Dim o As Integer
    Dim o1 As Integer
    Dim x As Integer
    Dim x1 As Integer
    Dim r As Integer
    Dim u As Integer
    'ListViewItem 
    Dim item1 As ListViewItem
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time, and adding an item that is already
    ''' in a list throws ArgumentException, so reusing one of these fields for several rows needs a
    ''' new ListViewItem, or a Clone, for each Add.
    ''' </summary>
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim item4 As ListViewItem
    Dim item5 As ListViewItem
    Dim item6 As ListViewItem
    Dim item7 As ListViewItem
    Dim Nom As ListViewItem
    ''' <summary>
    ''' Like the item fields above, these start as Nothing, so setting Text or adding SubItems
    ''' through one before a New ListViewItem is assigned throws NullReferenceException.
    ''' </summary>
    Dim QuestionAddition As ListViewItem
    Dim QuestionAdditionN3 As ListViewItem
    Dim QuestionSoustraction As ListViewItem
    Dim QuestionSoustractionN3 As ListViewItem
    Dim QuestionMultiplication As ListViewItem
    Dim QuestionMultiplicationN3 As ListViewItem
    Dim QuestionDivision As ListViewItem
    Dim QuestionDivisionN3 As ListViewItem
    Dim QuestionChamp As ListViewItem
    Dim QuestionChampN3 As ListViewItem
    Dim QuestionCommerce As ListViewItem
    ''' <summary>
    ''' These Private String fields start as Nothing; the &amp; operator treats Nothing as no
    ''' characters, but calling a member such as Length or Trim on one before it is assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim observationCoder As String
End Class

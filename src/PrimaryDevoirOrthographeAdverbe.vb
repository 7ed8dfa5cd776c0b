' Declares the contents of a Windows Forms window as Friend WithEvents fields: text boxes, labels,
' buttons, combo boxes, picture boxes, a rich text box, a timer, and a series of list views with
' their column headers. After them come private working fields: strings, string arrays, integers
' and ListViewItem references. The DesignerGenerated attribute marks the class as one the Windows
' Forms designer maintains, so designer edits can rewrite these control declarations. Nothing is
' initialized here: controls, strings, arrays and items start as Nothing and integers as 0, so
' code must create or assign them before use. Every field lives on the form instance, so all of
' the form's methods and event handlers read and change the same values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrimaryDevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly. WithEvents lets
    ''' methods declared with a Handles clause on the field receive that control's events. Assigning
    ''' a different control to the field moves those handlers to the new instance and detaches them
    ''' from the old one, so a control swapped at run time keeps its handlers without any AddHandler
    ''' call.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents Signe As System.Windows.Forms.Label
    Friend WithEvents Egal As System.Windows.Forms.Label
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing while no entry is chosen. Code
    ''' reading the choice from this box, or from the two combo boxes declared further down, must
    ''' handle that case before using the value. For example, calling ToString on SelectedItem
    ''' throws NullReferenceException when the selected index is -1.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' may update controls such as the text box below directly. It raises nothing until Enabled is
    ''' set to True or Start is called. Ticks are delayed while the UI thread is busy, so elapsed
    ''' time counted by adding one interval per tick can fall behind real time.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' A RichTextBox exposes its content both as Text, which is plain characters with formatting
    ''' dropped, and as Rtf, which includes the markup. Comparing or storing Text therefore ignores
    ''' any styling shown to the user.
    ''' </summary>
    Friend WithEvents EnonceFait As System.Windows.Forms.RichTextBox
    Friend WithEvents ReponseEnonce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' In a ListView in Details view, the first column shows an item's Text and each later column
    ''' shows the SubItem at the same index. For example, with three columns, item.Text fills column
    ''' 0 and SubItems(1) and SubItems(2) fill the other two. A missing subitem leaves its cell
    ''' blank rather than raising an error.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Numbering and declaration order do not tie a header to any list view. A header belongs to a
    ''' list only once it is added to that list's Columns collection, and its position there, not
    ''' its number, decides which subitem it displays.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    ''' <summary>
    ''' Inside this class, an unqualified Point resolves to this field before any imported type of
    ''' that name. Any structure called Point from an imported namespace must therefore be written
    ''' with its namespace in this class.
    ''' </summary>
    Friend WithEvents Point As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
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
    ''' <summary>
    ''' TextBox.Text returns an empty string, never Nothing, when the box is blank. Converting it
    ''' straight to a number therefore fails on blank input: CInt("") throws InvalidCastException,
    ''' whereas Integer.TryParse simply returns False.
    ''' </summary>
    Friend WithEvents Temps As TextBox
    Friend WithEvents ResteOk As TextBox
    Friend WithEvents Reste As TextBox
    Friend WithEvents ColumnHeader53 As ColumnHeader
    Friend WithEvents ColumnHeader54 As ColumnHeader
    ''' <summary>
    ''' Field declaration order has no effect on the window. Layout, z-order and tab order come from
    ''' the order in which controls are added to their container and from their TabIndex values, so
    ''' reordering these lines changes nothing on screen.
    ''' </summary>
    Friend WithEvents ListView19 As System.Windows.Forms.ListView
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
    Friend WithEvents ColumnHeader245 As ColumnHeader
    Friend WithEvents ColumnHeader246 As ColumnHeader
    Friend WithEvents ColumnHeader247 As ColumnHeader
    Friend WithEvents ListView18 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader222 As ColumnHeader
    Friend WithEvents ColumnHeader223 As ColumnHeader
    Friend WithEvents ColumnHeader224 As ColumnHeader
    Friend WithEvents ColumnHeader225 As ColumnHeader
    Friend WithEvents ColumnHeader226 As ColumnHeader
    Friend WithEvents ColumnHeader227 As ColumnHeader
    Friend WithEvents ColumnHeader228 As ColumnHeader
    Friend WithEvents ColumnHeader229 As ColumnHeader
    Friend WithEvents ColumnHeader230 As ColumnHeader
    Friend WithEvents ColumnHeader231 As ColumnHeader
    Friend WithEvents ColumnHeader232 As ColumnHeader
    Friend WithEvents ColumnHeader233 As ColumnHeader
    Friend WithEvents ColumnHeader234 As ColumnHeader
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader209 As ColumnHeader
    Friend WithEvents ColumnHeader210 As ColumnHeader
    Friend WithEvents ColumnHeader211 As ColumnHeader
    Friend WithEvents ColumnHeader212 As ColumnHeader
    Friend WithEvents ColumnHeader213 As ColumnHeader
    Friend WithEvents ColumnHeader214 As ColumnHeader
    Friend WithEvents ColumnHeader215 As ColumnHeader
    Friend WithEvents ColumnHeader216 As ColumnHeader
    Friend WithEvents ColumnHeader217 As ColumnHeader
    Friend WithEvents ColumnHeader218 As ColumnHeader
    Friend WithEvents ColumnHeader219 As ColumnHeader
    Friend WithEvents ColumnHeader220 As ColumnHeader
    Friend WithEvents ColumnHeader221 As ColumnHeader
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader196 As ColumnHeader
    Friend WithEvents ColumnHeader197 As ColumnHeader
    Friend WithEvents ColumnHeader198 As ColumnHeader
    Friend WithEvents ColumnHeader199 As ColumnHeader
    Friend WithEvents ColumnHeader200 As ColumnHeader
    Friend WithEvents ColumnHeader201 As ColumnHeader
    Friend WithEvents ColumnHeader202 As ColumnHeader
    Friend WithEvents ColumnHeader203 As ColumnHeader
    Friend WithEvents ColumnHeader204 As ColumnHeader
    Friend WithEvents ColumnHeader205 As ColumnHeader
    Friend WithEvents ColumnHeader206 As ColumnHeader
    Friend WithEvents ColumnHeader207 As ColumnHeader
    Friend WithEvents ColumnHeader208 As ColumnHeader
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader183 As ColumnHeader
    Friend WithEvents ColumnHeader184 As ColumnHeader
    Friend WithEvents ColumnHeader185 As ColumnHeader
    Friend WithEvents ColumnHeader186 As ColumnHeader
    Friend WithEvents ColumnHeader187 As ColumnHeader
    Friend WithEvents ColumnHeader188 As ColumnHeader
    Friend WithEvents ColumnHeader189 As ColumnHeader
    Friend WithEvents ColumnHeader190 As ColumnHeader
    Friend WithEvents ColumnHeader191 As ColumnHeader
    Friend WithEvents ColumnHeader192 As ColumnHeader
    Friend WithEvents ColumnHeader193 As ColumnHeader
    Friend WithEvents ColumnHeader194 As ColumnHeader
    Friend WithEvents ColumnHeader195 As ColumnHeader
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader170 As ColumnHeader
    Friend WithEvents ColumnHeader171 As ColumnHeader
    Friend WithEvents ColumnHeader172 As ColumnHeader
    Friend WithEvents ColumnHeader173 As ColumnHeader
    Friend WithEvents ColumnHeader174 As ColumnHeader
    Friend WithEvents ColumnHeader175 As ColumnHeader
    Friend WithEvents ColumnHeader176 As ColumnHeader
    Friend WithEvents ColumnHeader177 As ColumnHeader
    Friend WithEvents ColumnHeader178 As ColumnHeader
    Friend WithEvents ColumnHeader179 As ColumnHeader
    Friend WithEvents ColumnHeader180 As ColumnHeader
    Friend WithEvents ColumnHeader181 As ColumnHeader
    Friend WithEvents ColumnHeader182 As ColumnHeader
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader157 As ColumnHeader
    Friend WithEvents ColumnHeader158 As ColumnHeader
    Friend WithEvents ColumnHeader159 As ColumnHeader
    Friend WithEvents ColumnHeader160 As ColumnHeader
    Friend WithEvents ColumnHeader161 As ColumnHeader
    Friend WithEvents ColumnHeader162 As ColumnHeader
    Friend WithEvents ColumnHeader163 As ColumnHeader
    Friend WithEvents ColumnHeader164 As ColumnHeader
    Friend WithEvents ColumnHeader165 As ColumnHeader
    Friend WithEvents ColumnHeader166 As ColumnHeader
    Friend WithEvents ColumnHeader167 As ColumnHeader
    Friend WithEvents ColumnHeader168 As ColumnHeader
    Friend WithEvents ColumnHeader169 As ColumnHeader
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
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
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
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
    ''' <summary>
    ''' This header type is written fully qualified while earlier headers use the short name. Both
    ''' spellings denote the same System.Windows.Forms.ColumnHeader type, so the mix has no effect
    ''' on behaviour.
    ''' </summary>
    Friend WithEvents ColumnHeader300 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader301 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Like the other list views, this one shows only columns added to its Columns collection. Rows
    ''' placed in it follow the same rule as above: Text fills the first column and SubItems fill
    ''' the rest by index.
    ''' </summary>
    Friend WithEvents ListView24 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader302 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader303 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader304 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader305 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader306 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader307 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader308 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader309 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader310 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader311 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' A Dim at class level declares a Private field that keeps its value for the life of the form.
    ''' A String field starts as Nothing. The &amp; operator treats Nothing as empty, so chemin
    ''' &amp; "x" gives "x" before any assignment, but calling a method such as Length on the
    ''' unassigned field throws NullReferenceException.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' The numbered paths are separate fields rather than one array. Code that picks one of them by
    ''' number needs an explicit branch per field, and each field stays Nothing until its own
    ''' assignment.
    ''' </summary>
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Dim textfile6 As String
    Dim textfile7 As String
    Dim textfile8 As String
    Dim textfile9 As String
    Dim textfile10 As String
    Dim textfile11 As String
    Dim textfile12 As String
    Dim textfile13 As String
    Dim textfile14 As String
    Dim textfile15 As String
    Dim textfile16 As String
    Dim textfile17 As String
    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until it is assigned, for
    ''' example by Split, or sized with ReDim. Reading Length or any element before then throws
    ''' NullReferenceException. ReDim Matiere(2) creates three slots, indexed 0 to 2, because the
    ''' bound is the last index, not the count.
    ''' </summary>
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    ''' <summary>
    ''' These Integer fields start at 0 and keep their value between calls because they belong to
    ''' the form, not to a method. A method that uses one as a loop counter leaves its final value
    ''' behind, and that value is then seen by every other method and handler on the form.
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
    Dim d As Integer
    ''' <summary>
    ''' Each ListViewItem field is Nothing until assigned. One ListViewItem instance can sit in only
    ''' one ListView at a time: adding an instance already in a list again throws ArgumentException
    ''' unless it is removed first or a Clone is added. Reusing a field for a new row therefore
    ''' means assigning a New ListViewItem each time.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim item4 As ListViewItem
    Dim item5 As ListViewItem
    Dim item6 As ListViewItem
    Dim item7 As ListViewItem
    ''' <summary>
    ''' The same single-owner rule applies to these ListViewItem fields. An instance kept here and
    ''' already added to one list view cannot also be added to another. Its SubItems must be filled
    ''' in column order, as described for the list views above.
    ''' </summary>
    Dim Nom As ListViewItem
    Dim QuestionLettreMot As ListViewItem
    Dim QuestionArticleGenre As ListViewItem
    Dim QuestionAntoSynoHomo As ListViewItem
    Dim QuestionPresentFuturImparfait As ListViewItem
    Dim QuestionPasseSimpleComposePlusque As ListViewItem
    Dim QuestionPasseSimpleImparfait As ListViewItem
    Dim QuestionAccord As ListViewItem
    Dim QuestionAnalyseGrammaticale As ListViewItem
    Dim QuestionOrthographeAdverbe As ListViewItem
    Dim QuestionVerbe As ListViewItem
    Dim QuestionAdjectifs As ListViewItem
    Dim QuestionPronom As ListViewItem

    ''' <summary>
    ''' These strings start as Nothing. With VB's = operator, Nothing compares equal to "", so
    ''' reponseCoder = "" is True before any assignment, whereas String.Equals or a method call on
    ''' the unassigned value behaves differently or throws.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim observationCoder As String

End Class

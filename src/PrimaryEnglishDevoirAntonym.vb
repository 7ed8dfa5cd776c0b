' Declares the fields of a Windows Forms form: controls held as Friend WithEvents references, plus
' private state made of strings, string arrays, integer counters and ListViewItem references. The
' controls are text boxes, labels, buttons, combo boxes, picture boxes, a rich text box, a timer,
' and ListView controls with runs of ColumnHeader fields. Nothing is assigned here, so every
' reference starts as Nothing and every Integer as zero until code sets it. The Imports bring
' OleDb data access types and the DataRowState members into scope without qualification.
Imports System.Data.OleDb
Imports System.Data.DataRowState
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PrimaryEnglishDevoirAntonym
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for components that need disposal along with the form; it stays Nothing unless
    ''' something creates it, so any code that disposes through it has to allow for a null
    ''' container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'VARIABLE POUR UTILISATEUR '********************************************************
    Friend WithEvents Nombre1 As TextBox
    ''' <summary>
    ''' WithEvents lets methods attach to a control's events with a Handles clause; assigning a new
    ''' instance to such a field moves those handlers from the old object to the new one, and
    ''' setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents Nombre2 As TextBox
    Friend WithEvents Signe As Label
    Friend WithEvents Egal As Label
    Friend WithEvents ReponseOk As TextBox
    Friend WithEvents BtnReponse As Button
    Friend WithEvents BtnOperation As Button
    Friend WithEvents Reponse As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex as -1 and SelectedItem as Nothing while nothing is chosen,
    ''' so reading its selection before the user picks an entry yields those values rather than an
    ''' error.
    ''' </summary>
    Friend WithEvents NiveauFait As ComboBox

    'VARIABLE GÉNÉRALE  '********************************************************
    Dim chemin As String
    Friend WithEvents ImageTrouver As PictureBox 'Variable image trouver
    Friend WithEvents ImageRater As PictureBox
    Friend WithEvents TexteRater As Label
    Friend WithEvents TexteTrouver As Label
    ''' <summary>
    ''' Its Tick event reaches this form through a Handles clause on this field, so replacing the
    ''' instance moves those handlers to the new timer.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Chrono As TextBox
    Friend WithEvents TempsFini As Label
    ''' <summary>
    ''' Private string fields start as Nothing, not as text, so calling a String method such as
    ''' Length or Trim on one before it is assigned raises a NullReferenceException.
    ''' </summary>
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Friend WithEvents masquer As TextBox
    Friend WithEvents NomUtilisateur As Label
    ''' <summary>
    ''' These lists, like NiveauFait, are shared by every method of the form, so a selection change
    ''' seen by one handler is the same state every other handler reads.
    ''' </summary>
    Friend WithEvents MatiereFait As ComboBox
    Friend WithEvents LessonFait As ComboBox
    Friend WithEvents DateDuJour As Label
    ''' <summary>
    ''' A RichTextBox exposes both plain Text and formatted Rtf; writing to Text drops any
    ''' formatting held in Rtf.
    ''' </summary>
    Friend WithEvents EnonceFait As RichTextBox
    Friend WithEvents ReponseEnonce As TextBox
    ''' <summary>
    ''' Columns added to a ListView appear only when its View property is Details; in the other
    ''' views only each item's Text is shown and the SubItems stay hidden.
    ''' </summary>
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Observation As TextBox

    ''' <summary>
    ''' Declared without bounds, these arrays are Nothing until a ReDim or an assignment; reading
    ''' Length or indexing before that throws, and ReDim without Preserve discards the previous
    ''' contents.
    ''' </summary>
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    ''' <summary>
    ''' Class-level Dim is Private and lives as long as the form, so each counter keeps its value
    ''' between event handler calls; a handler that uses one as a loop index or tally must reset it
    ''' first, or it starts from whatever the previous call left.
    ''' </summary>
    Dim i As Integer
    Dim i1 As Integer
    Dim y As Integer
    Dim y1 As Integer
    Dim z As Integer
    Dim z1 As Integer


    ''' <summary>
    ''' These counters are shared across all of the form's methods like the ones above: nothing
    ''' resets them automatically, and each starts at zero only once per form instance.
    ''' </summary>
    Dim p As Integer
    Dim p1 As Integer
    Dim q As Integer
    Dim q1 As Integer

    ''' <summary>
    ''' Same lifetime as the other counters. Adding past Integer.MaxValue raises an
    ''' OverflowException under VB's default checked arithmetic, rather than wrapping around.
    ''' </summary>
    Dim k As Integer
    Dim k1 As Integer
    Dim m As Integer
    Dim m1 As Integer

    Dim n As Integer
    Dim n1 As Integer
    Dim o As Integer
    Dim o1 As Integer

    ''' <summary>
    ''' The last group of shared counters follows the same rules: it is zero at form creation and
    ''' keeps any value written to it until the form is discarded.
    ''' </summary>
    Dim x As Integer
    Dim x1 As Integer
    Dim r As Integer
    Dim u As Integer
    Dim d As Integer

    ''' <summary>
    ''' A ColumnHeader belongs to whichever ListView's Columns collection it is added to, whatever
    ''' order the fields are declared in. Its position in that collection selects what it shows: the
    ''' item's Text for the first column, SubItems(1) for the second, and so on. For example, a list
    ''' whose item is built with Text "A" and subitems "B" and "C" shows A, B and C under columns 0,
    ''' 1 and 2.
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
    ''' Inside this class an unqualified Point resolves to this TextBox field before any imported
    ''' type, so a structure of the same name has to be written with its namespace here.
    ''' </summary>
    Friend WithEvents Point As TextBox
    Friend WithEvents ColumnHeader14 As ColumnHeader
    Friend WithEvents OperationFait As TextBox
    ''' <summary>
    ''' Each ListView holds its own Items collection; clearing or sorting one list has no effect on
    ''' the items of any other.
    ''' </summary>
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
    ''' <summary>
    ''' TextBox.Text is always a String, so any arithmetic with these boxes needs an explicit
    ''' conversion, and that conversion can fail on input that is not a number.
    ''' </summary>
    Friend WithEvents Temps As TextBox
    Friend WithEvents ResteOk As TextBox
    Friend WithEvents Reste As TextBox
    Friend WithEvents ColumnHeader53 As ColumnHeader
    Friend WithEvents ColumnHeader54 As ColumnHeader
    ''' <summary>
    ''' The ListView fields are numbered independently of their declaration order, so a field's
    ''' number says nothing about its place on the form or its relation to neighbouring fields.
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
    Friend WithEvents ColumnHeader245 As ColumnHeader
    Friend WithEvents ColumnHeader246 As ColumnHeader
    Friend WithEvents ColumnHeader247 As ColumnHeader
    Friend WithEvents ListView18 As ListView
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
    Friend WithEvents ListView17 As ListView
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
    Friend WithEvents ListView16 As ListView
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
    Friend WithEvents ListView15 As ListView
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
    Friend WithEvents ListView14 As ListView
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
    Friend WithEvents ListView13 As ListView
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
    ''' Like every ColumnHeader field, these take effect only once added to a ListView's Columns
    ''' collection. A header's index there, not its number in the field name, decides which subitem
    ''' it labels.
    ''' </summary>
    Friend WithEvents ColumnHeader300 As ColumnHeader
    Friend WithEvents ColumnHeader301 As ColumnHeader
    ''' <summary>
    ''' A ListView with fewer columns than an item has subitems shows only as many subitems as there
    ''' are columns; the extra values stay on the item but are not displayed.
    ''' </summary>
    Friend WithEvents ListView24 As ListView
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

    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time, and adding an instance that
    ''' already sits in a list throws an ArgumentException. Each list therefore needs its own new
    ''' item or a Clone, even when the values are the same.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim item4 As ListViewItem
    Dim item5 As ListViewItem
    Dim item6 As ListViewItem
    Dim item7 As ListViewItem
    ''' <summary>
    ''' These two item fields follow the same one-list rule; because they are fields, one reused
    ''' across several Add calls is still the same object, so later changes to its SubItems show in
    ''' the list that already holds it.
    ''' </summary>
    Dim Nom As ListViewItem
    Dim EnglishQuestionDevoirAntonym As ListViewItem
    ''' <summary>
    ''' String fields shared by every method of the form; they are Nothing until assigned and keep
    ''' their last value between handler calls.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim observationCoder As String
End Class

' Declares the controls and form-level state of a Windows Forms window, with no logic of its own.
' Every control is a Friend WithEvents field, so a method of this class can handle its events with
' a Handles clause, and that binding follows whatever instance the field holds at the time. The
' Dim fields at the end hold plain state: path and text strings, string arrays, integer counters,
' ListViewItem references and three more strings. Nothing here creates an object, so each
' reference field stays Nothing until other code of the class assigns it, and each Integer starts
' at 0.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrimaryEnglishDevoirPastTense
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An IContainer from System.ComponentModel; disposing the container disposes the components
    ''' that were added to it. It is Private, unlike the control fields below, so only this class
    ''' can reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend gives any code in the same assembly direct access to this TextBox. WithEvents means
    ''' that reassigning the field detaches Handles-clause handlers from the old instance and
    ''' attaches them to the new one. Setting the field to Nothing leaves those handlers with no
    ''' source, and the control already on screen keeps showing but no longer raises them.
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
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As PictureBox
    Friend WithEvents ImageRater As PictureBox
    Friend WithEvents TexteRater As Label
    Friend WithEvents TexteTrouver As Label
    ''' <summary>
    ''' From here on, types are written with short names (Timer, PictureBox, Label, ListView), so
    ''' they resolve through the project's namespace imports. System.Threading and System.Timers
    ''' each also define a Timer, so importing either one as well would make this declaration
    ''' ambiguous.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Chrono As TextBox
    Friend WithEvents TempsFini As Label
    Friend WithEvents masquer As TextBox
    Friend WithEvents NomUtilisateur As Label
    Friend WithEvents MatiereFait As ComboBox
    Friend WithEvents LessonFait As ComboBox
    Friend WithEvents DateDuJour As Label
    Friend WithEvents EnonceFait As RichTextBox
    Friend WithEvents ReponseEnonce As TextBox
    ''' <summary>
    ''' Declaring ColumnHeader fields next to a ListView does not attach them to it. A header
    ''' appears only after it is added to that ListView's Columns collection, and the column order
    ''' on screen comes from that collection, not from the order of these fields.
    ''' </summary>
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Observation As TextBox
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
    ''' Inside this class, a bare Point used in an expression names this TextBox field, not the
    ''' System.Drawing.Point structure, so shared members of the structure need the full type name
    ''' here.
    ''' </summary>
    Friend WithEvents Point As TextBox
    Friend WithEvents ColumnHeader14 As ColumnHeader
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
    Friend WithEvents ResteOk As TextBox
    Friend WithEvents Reste As TextBox
    Friend WithEvents ColumnHeader53 As ColumnHeader
    Friend WithEvents ColumnHeader54 As ColumnHeader
    ''' <summary>
    ''' The list views from here to ListView5 are declared in falling order, 19 down to 5, and each
    ''' is followed by a run of thirteen ColumnHeader fields. The run after ListView5 ends with
    ''' ColumnHeader300 and ColumnHeader301 rather than continuing its own numbering. Nothing in
    ''' this ordering sets which headers a list view displays.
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
    Friend WithEvents ColumnHeader300 As ColumnHeader
    Friend WithEvents ColumnHeader301 As ColumnHeader
    ''' <summary>
    ''' Written with full System.Windows.Forms type names, unlike the short names above, and
    ''' followed by ten ColumnHeader fields, ColumnHeader302 to ColumnHeader311, instead of
    ''' thirteen.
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
    ''' A class-level Dim is Private and belongs to each instance of the form, so two open copies of
    ''' this window keep separate values. The field is Nothing until assigned: concatenation with
    ''' &amp; treats Nothing as an empty string, but calling a String method on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim chemin As String 'Déclarer une variable chemin
    ''' <summary>
    ''' The five textfile strings follow the same rule as chemin. Each is Nothing until assigned,
    ''' and comparing one to "" with the VB = operator returns True even while it is still Nothing.
    ''' </summary>
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String

    ''' <summary>
    ''' Matiere, Lecon and OptionResultat start as Nothing, not as empty arrays. Indexing them,
    ''' reading Length or looping over them with For Each before a ReDim, a Split result or another
    ''' assignment throws NullReferenceException. UBound on Nothing throws as well.
    ''' </summary>
    Dim Matiere() As String 'déclare un tableau de composant
    Dim Lecon() As String
    Dim OptionResultat() As String

    ''' <summary>
    ''' These counters are fields, not locals, so their values outlive the method that sets them and
    ''' are shared by every method of the form. A loop must set its counter before it starts, and
    ''' two loops that share one field, nested or run from different handlers, overwrite each
    ''' other's count. For example, after For i = 0 To 3 finishes, i holds 4, the end value plus the
    ''' step, and the next method that reads i sees 4, not 0. Unless integer overflow checks are
    ''' switched off, adding 1 to i at 2147483647 throws OverflowException.
    ''' </summary>
    Dim i As Integer 'Déclare la 1ère variable pour ton 1er compteur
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
    ''' <summary>
    ''' r, u and d have no paired field ending in 1, unlike the counters above. They are shared in
    ''' the same way and also start at 0.
    ''' </summary>
    Dim r As Integer
    Dim u As Integer
    Dim d As Integer

    ''' <summary>
    ''' A ListViewItem can sit in only one ListView at a time. Adding an instance that is already in
    ''' a list, whether the same list or another one, throws ArgumentException. Code that reuses one
    ''' of these fields for successive rows must therefore assign a New ListViewItem, or a Clone,
    ''' before each Add. Until then the field is Nothing, and setting its Text or SubItems throws.
    ''' </summary>
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem
    Dim item3 As ListViewItem
    Dim item4 As ListViewItem
    Dim item5 As ListViewItem
    Dim item6 As ListViewItem
    Dim item7 As ListViewItem
    Dim Nom As ListViewItem

    ''' <summary>
    ''' Follows the same one-list-at-a-time rule as item1 to item7 and Nom above. It is Nothing
    ''' until assigned.
    ''' </summary>
    Dim EnglishQuestionDevoirPastTense As ListViewItem


    ''' <summary>
    ''' These three strings are immutable, so every assignment replaces the reference instead of
    ''' changing text in place. Like the other String fields, they compare equal to "" with = while
    ''' still Nothing, but calling .Equals or .Length on them before the first assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim observationCoder As String

End Class

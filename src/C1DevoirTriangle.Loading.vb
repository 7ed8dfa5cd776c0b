' Sets up a geometry homework form. On load it reads a series of pipe-delimited text files from
' the SYVEBEX\Questionnaire\Devoir folder under chemin, and each file goes into its own ListView.
' It then fills the level combo box, hides the result and timer widgets, and disables the answer
' controls until later code enables them. The Fill_TreeView functions all follow one pattern: open
' the file, read it line by line, split each line on "|", and add the fields as one ListViewItem
' row. Load relies on that order, because it reads specific rows of ListView2, ListView3,
' ListView10 and ListView15 right after they are filled.
Option Explicit On
Imports System.IO
Partial Public Class C1DevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Buttons for submitting an answer and for the operation step. Load disables both, so the user
    ''' cannot act before the form is ready.
    ''' </summary>
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Picture and label pairs for a found or missed answer. They start hidden and are meant to be
    ''' shown only once an answer has been judged.
    ''' </summary>
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    ''' <summary>
    ''' Chrono and TempsFini are the timer display and its end message. Both are hidden at load.
    ''' </summary>
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    ''' <summary>
    ''' masquer is the only control Load explicitly makes visible, while it hides or disables the
    ''' others.
    ''' </summary>
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' ListView1 to ListView16 each hold the rows of one data file. ListViewN is filled by
    ''' Fill_TreeViewN, and ListView1 by the unnumbered Fill_TreeView.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader



    ''' <summary>
    ''' p and r are row indexes that default to 0. Nothing here changes them, so Load always takes
    ''' the first row of ListView10 and of ListView15.
    ''' </summary>
    Dim p, r As Integer

    ''' <summary>
    ''' Fills the lists in a fixed order, then builds the initial UI state. The indexing at the end
    ''' only works if the earlier reads loaded enough rows.
    ''' </summary>
    Private Sub C1DevoirTriangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window title is set to the assembly name before each read, so it shows the same text
        ' whichever read fails.
        Me.Text = My.Application.Info.AssemblyName
        ' GestionDevoirCycle1.txt goes into ListView1. If the file is missing, the StreamReader
        ' constructor throws, the Catch swallows it, and the list stays empty without a message.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Matiere.txt must supply at least one row, because MatiereFait reads ListView2.Items(0)
        ' below.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt must supply at least eleven rows, because LessonFait reads ListView3.Items(10)
        ' below.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' QuestionTriangle.txt fills ListView10, which provides the question row assigned to
        ' QuestionTriangle at the end of Load.
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' Nom.txt fills ListView15, which provides the row assigned to Nom at the end of Load.
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")

        ' Adds the three level choices (perimeter, area, side). They are added once per form
        ' instance because Load runs once.
        NiveauFait.Items.Add("Périmètre")
        NiveauFait.Items.Add("Surface ou aire ")
        NiveauFait.Items.Add("Côté")

        ' Puts the form in its waiting state: result feedback and timer hidden, answer entry and
        ' both buttons disabled, second answer box hidden.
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
        Reponse2.Visible = False

        ' Date.Now is turned into text with the current culture's date and time format.
        DateDuJour.Text = Date.Now
        ' Copies the text of the Login control on the Identification form, so that form must
        ' already hold the user's entry.
        NomUtilisateur.Text = Identification.Login.Text
        ' SubItems(0) of a ListViewItem is its own Text, i.e. the first "|" field of the line.
        ' With an empty ListView2 this index throws ArgumentOutOfRangeException, and Load has no
        ' handler for it.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 10 is the eleventh line of Lecon.txt. A file with ten lines or fewer makes this
        ' throw.
        LessonFait.Text = ListView3.Items(10).SubItems(0).Text

        ' With p = 0 this is the first line read from QuestionTriangle.txt. An empty ListView10
        ' makes the indexer throw.
        QuestionTriangle = ListView10.Items(p)
        ' With r = 0 this is the first line read from Nom.txt.
        Nom = ListView15.Items(r)

    End Sub

#Region "Liste Conducteur"
    '-------------------------------------LISTE CONDUCTEUR
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads a "|" separated text file into ListView1, one row per line. It returns True when
        ' the read finishes and False when any exception is caught. Errors are swallowed silently
        ' here.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            ' The Optional default applies only when the argument is omitted. An explicit empty
            ' path falls back to textfile1 instead.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator is reset to "|" whatever the caller passed, so the sSeperator argument
            ' has no effect.
            sSeperator = "|"

            ' Opening the reader comes before the Exists test. A missing file therefore throws
            ' here and jumps to Catch, and the test below is reached only when the file opened.
            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ' Details view with grid lines and full-row selection shows each split field as
                ' its own column.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do

                    ' ReadLine returns Nothing at end of stream. The Nothing test keeps the last
                    ' iteration from splitting a null string, and the Loop While condition then
                    ' ends the loop.
                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Split on "|" yields the fields in order. The first becomes the item text
                        ' and the rest become subitems. For example, "Aire|Triangle|3" gives the
                        ' text "Aire" and the subitems "Triangle" and "3". A blank line still
                        ' yields one empty field and adds an empty row.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView1.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            ' Success is set only when every line was read without an exception.
            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LISTE CONDUCTEUR
#End Region

#Region "Fill_TreeView2-> Matière"
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                  Optional ByVal sSeperator As String = "|") As Boolean
        ' Loads Matiere.txt-style data into ListView2 with the same line-to-row rule. Unlike
        ' Fill_TreeView, it shows the exception message in a MessageBox before returning False.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            ' Falls back to textfile2 only for an explicitly empty path.
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            ' A missing file throws FileNotFoundException here, so the user sees its message and
            ' ListView2 stays empty. Load's later Items(0) read will then fail.
            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Each pipe-separated field becomes one column of the row.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView2.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
            ' The error is reported but not rethrown, so Load keeps going to the next file.
            MessageBox.Show(ex.Message)
        End Try

        Return bSuccess

    End Function
#End Region

#Region "Fill_TreeView3 -> Leçon"
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                 Optional ByVal sSeperator As String = "|") As Boolean

        ' Fills ListView3 from the lesson file and reports errors in a MessageBox. Load needs at
        ' least eleven rows from it.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' textfile3 is used only when an empty string is passed.
                sPath = textfile3
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do

                    ' Reads until ReadLine returns Nothing. An empty file adds no rows and still
                    ' returns True.
                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' The row's first field is what Load later copies into LessonFait.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView3.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
            ' Shows the message and returns False. ListView3 keeps any rows added before the
            ' failure.
            MessageBox.Show(ex.Message)
        End Try

        Return bSuccess

    End Function
#End Region

#Region "Fill_TreeView4 -> OptionResultat"
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                 Optional ByVal sSeperator As String = "|") As Boolean

        ' Loads OptionResultat.txt data into ListView4. Errors are swallowed without a message.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' Uses textfile4 for an empty path.
                sPath = textfile4
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits on "|" into the row's columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView4.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            ' Reached only if no exception was thrown while opening or reading.
            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
#End Region

#Region "Lecon : Question Rectangle"
    '-------------------------------------LECON : RECTANGLE
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the rectangle question file into ListView5, one pipe-split row per line. It
        ' returns False silently on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile5.
                sPath = textfile5
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' A line without any "|" becomes a single-column row.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView5.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : RECTANGLE
#End Region

#Region "Lecon : Question Cercle"
    '-------------------------------------LECON : CERCCLE
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the circle question file into ListView6 with the same rules. Failures leave the
        ' list empty and return False without a message.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile6.
                sPath = textfile6
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView6 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView6.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : CERCCLE
#End Region

#Region "Lecon : Question Trapèze"
    '-------------------------------------LECON : TRAPEZE
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the trapezoid question file into ListView7. It returns False silently on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile7.
                sPath = textfile7
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView7 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView7.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : TRAPEZE
#End Region

#Region "Lecon : Question Pavé"
    '-------------------------------------LECON : PAVE
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the rectangular-box question file into ListView8. It returns False silently on
        ' error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile8.
                sPath = textfile8
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView8 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView8.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : PAVE
#End Region

#Region "Lecon : Question Losange"
    '-------------------------------------LECON : LOSANGE
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the rhombus question file into ListView9. It returns False silently on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile9.
                sPath = textfile9
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView9 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView9.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : LOSANGE
#End Region

#Region "Lecon : Question Triangle"
    '-------------------------------------LECON : TRIANGLE
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the triangle question file into ListView10 and shows a MessageBox on error. Load
        ' takes row p of this list as QuestionTriangle.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile10.
                sPath = textfile10
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' The fields of each line become the columns of one question row.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView10.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
            ' After this message ListView10 may be empty, and Load's Items(p) lookup would then
            ' throw.
            MessageBox.Show(ex.Message)
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : TRIANGLE
#End Region

#Region "Lecon : Question Sphère"
    '-------------------------------------LECON : SPHERE
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the sphere question file into ListView11. It returns False silently on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile11.
                sPath = textfile11
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView11 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView11.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : SPHERE
#End Region

#Region "Lecon : Question Cylindre"
    '-------------------------------------LECON : CYLINDRE
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the cylinder question file into ListView12. It returns False silently on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile12.
                sPath = textfile12
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView12 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView12.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : CYLINDRE
#End Region

#Region "Lecon : Question Champ"
    '-------------------------------------LECON : CHAMP
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the field question file into ListView13. It returns False silently on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile13.
                sPath = textfile13
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView13 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView13.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : CHAMP
#End Region

#Region "Lecon : Question Commerce"
    '-------------------------------------LECON : COMMERCE
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the commerce question file into ListView14. It returns False silently on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile14.
                sPath = textfile14
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView14 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView14.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
    '-------------------------------------LECON : COMMERCE
#End Region

#Region "Fill_TreeView15 -> Nom"
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                   Optional ByVal sSeperator As String = "|") As Boolean

        ' Reads the name file into ListView15 and shows a MessageBox on error. Load takes row r of
        ' this list as Nom.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile15.
                sPath = textfile15
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' The first field of each line is the row text, and the remaining fields
                        ' are subitems.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView15.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            bSuccess = True

        Catch ex As Exception
            ' Reports the failure. Load's Items(r) read afterwards needs at least one row to have
            ' been added.
            MessageBox.Show(ex.Message)
        End Try

        Return bSuccess

    End Function
#End Region

#Region "Fill_TreeView16 -> Prénom"
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                                  Optional ByVal sSeperator As String = "|") As Boolean

        ' Fills ListView16 from a pipe-delimited file with the same line-to-row rule. It returns
        ' False without a message on error.
        Dim arrData As String() ' array of fields
        Dim oLL As New ArrayList()
        Dim bSuccess As Boolean = False

        Dim oItem As ListViewItem
        Dim oRead As System.IO.StreamReader
        Dim sData As String

        Try

            sData = ""

            If Len(sPath) = 0 Then
                ' An empty path switches to textfile16.
                sPath = textfile16
            End If
            sSeperator = "|"

            oRead = New StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do

                    sData = oRead.ReadLine()
                    If Not sData Is Nothing Then

                        ' Splits each line into ListView16 columns.
                        arrData = sData.Split(sSeperator)
                        oItem = New ListViewItem(arrData)
                        ListView16.Items.Add(oItem)

                    End If

                Loop While Not sData Is Nothing

                oRead.Close()

            End If

            ' True means the whole file was read; False means an exception was caught along the
            ' way.
            bSuccess = True

        Catch ex As Exception
        End Try

        Return bSuccess

    End Function
#End Region

End Class

' Sets up a homework form when it loads. Fifteen pipe-delimited text files under the Chemin folder
' are read into fifteen list views, one loader function per view, and then the form's controls are
' put into their starting state. Each loader opens its file, splits every line on "|" and adds one
' ListViewItem per line. It returns True when the whole file was read and False if anything threw,
' because its Catch swallows every exception. The load handler must run the second and third
' loaders before it reads ListView2 and ListView3, since the subject and lesson labels come from
' rows those loaders add.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.IO

Partial Public Class FC1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in other parts of this partial class can bind to
    ''' their events.
    ''' </summary>
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs the loaders in a fixed order, then sets the controls' starting state, then fills the
    ''' date, user, subject and lesson labels from already-loaded data.
    ''' </summary>
    Private Sub FC1DevoirCalculLitte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' Every loader's Boolean result is ignored here, so a missing or unreadable file leaves
        ' its list view empty and loading simply goes on to the next file.
        Fill_TreeView(Chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(Chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(Chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(Chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(Chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(Chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")
        ' The three entries are appended to whatever NiveauFait already holds, so the list has
        ' these three choices only if it starts empty.
        NiveauFait.Items.Add("Addition and subtraction")
        NiveauFait.Items.Add("Calculate a numerical value")
        NiveauFait.Items.Add("Multiplication")
        ' Result images and texts, the timer displays and the answer controls start hidden or
        ' disabled; only masquer is shown until something else in the form changes that state.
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
        ' Date.Now is converted to text implicitly, so the shown format follows the current
        ' culture's date and time settings.
        DateDuJour.Text = Date.Now
        ' Goes through My.Forms, which reads the default instance of the Identification form, so
        ' the name shown is whatever that form's Login box holds at this moment.
        NomUtilisateur.Text = My.Forms.Identification.Login.Text
        ' Requires MatiereC1.txt to have produced at least one row. If that file is empty or
        ' missing, ListView2 has no items and this indexer throws ArgumentOutOfRangeException,
        ' which nothing in this handler catches. SubItems(0) is the row's first field.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 8 means LeconC1.txt must give at least nine rows (indices 0 to 8) for the load to
        ' finish. Blank lines count, since every line read becomes a row; if the ninth line were
        ' empty, the label would be empty too.
        LessonFait.Text = ListView3.Items(8).SubItems(0).Text
    End Sub

    ''' <summary>
    ''' Fills ListView1 from GestionDevoirCycle1.txt in the load handler. Rows are appended, never
    ''' cleared, so calling this twice shows every line twice. The default path is used only when
    ''' the caller passes no argument at all.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView = False
        Try
            Dim sLine As String
            sLine = ""
            ' An empty string falls back to textfile1. Nothing falls back as well, since
            ' Len(Nothing) is 0.
            If Len(sPath) = 0 Then sPath = textfile1
            ' Whatever separator the caller passed is replaced here, so the split always uses "|".
            sSeperator = "|"

            ' The reader is created before the File.Exists test. A missing file makes this
            ' constructor throw, the Catch runs, and the function returns False with nothing
            ' added.
            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Details view is what shows each item's subitems as columns, and only as many
                ' fields as there are column headers are visible.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        ' For the line "A|B|C", the result is item text "A" with subitems "B" and
                        ' "C". An empty line gives one empty field, so it still adds a blank row.
                        ' A trailing "|" adds an empty last field.
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView1.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                ' Reached only after ReadLine has returned Nothing, that is, at end of file.
                oStream.Close()
            End If
            ' Set only after the reader opened and every line was read. Any exception before this
            ' point leaves the result False.
            Fill_TreeView = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView2 from MatiereC1.txt in the load handler. Its first line becomes the subject
    ''' label, so that file must not be empty, or the load handler fails after this returns.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView2 = False
        Try
            Dim sLine As String
            sLine = ""
            ' When sPath is empty or Nothing, the path comes from textfile2.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView2.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView3 from LeconC1.txt in the load handler. The row at index 8 feeds the lesson
    ''' label, so the file needs at least nine lines.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView3 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"

            ' Opening before the existence check means a missing LeconC1.txt is reported only
            ' through the False result, which the load handler does not test.
            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        ' Each "|"-separated field becomes one column of the row, the first field
                        ' being the item text.
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView3.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView4 from OptionResultat.txt in the load handler, one row per line, with the same
    ''' split and error handling as the other loaders.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView4 = False
        Try
            Dim sLine As String
            sLine = ""
            ' When sPath is empty or Nothing, the path comes from textfile4.
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView4.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView5 from QuestionRectangle.txt in the load handler. Rows keep file order, since
    ''' each line is appended as soon as it is read.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView5 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"

            ' A missing file throws here, so ListView5 keeps its designer settings because the
            ' view properties below are never applied.
            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView5.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView6 from QuestionCercle.txt in the load handler. A line with more fields than
    ''' ListView6 has columns keeps the extra subitems, but they are not displayed.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView6 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"

            ' Any read error after this point leaves the rows added so far in ListView6, and the
            ' function returns False.
            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView6.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView6 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView7 from QuestionTrapeze.txt in the load handler, using "|" as the field
    ''' separator regardless of the argument passed.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView7 = False
        Try
            Dim sLine As String
            sLine = ""
            ' When sPath is empty or Nothing, the path comes from textfile7.
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView7.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView7 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView8 from QuestionPave.txt in the load handler. Rows are appended, so ListView8
    ''' must be empty beforehand for it to mirror the file.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView8 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        ' A line without "|" gives a single-field row with only item text.
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView8.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView8 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Fills ListView9 from QuestionLosange.txt in the load handler. Returns True only when the
    ''' file opened and reading reached its end.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView9 = False
        Try
            Dim sLine As String
            sLine = ""
            ' When sPath is empty or Nothing, the path comes from textfile9.
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView9.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView9 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView10 from QuestionTriangle.txt in the load handler, one ListViewItem per line
    ''' including blank lines.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView10 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"

            ' The reader uses StreamReader's default encoding detection, so the file's encoding
            ' decides how accented text appears in the rows.
            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView10.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView10 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView11 from QuestionSphere.txt in the load handler. The row count equals the
    ''' file's line count.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView11 = False
        Try
            Dim sLine As String
            sLine = ""
            ' When sPath is empty or Nothing, the path comes from textfile11.
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView11.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView11 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView12 from QuestionCylindre.txt in the load handler, turning each "|"-separated
    ''' field into one column of the row.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView12 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        ' For "x|y", the row shows "x" in the first column and "y" in the second.
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView12.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView12 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView13 from QuestionChamp.txt in the load handler. Returns False, without a
    ''' message, if the file cannot be opened.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView13 = False
        Try
            Dim sLine As String
            sLine = ""
            ' When sPath is empty or Nothing, the path comes from textfile13.
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView13.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView13 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView14 from QuestionCommerce.txt in the load handler, appending one row per line
    ''' in file order.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView14 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"

            ' A missing file throws here, and the Catch swallows the exception, so the only sign
            ' of it is the False result.
            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView14.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView14 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills ListView15 from Nom.txt, the last file the load handler reads, after which the handler
    ''' moves on to setting control states.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView15 = False
        Try
            Dim sLine As String
            sLine = ""
            ' When sPath is empty or Nothing, the path comes from textfile15.
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"

            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView15.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            Fill_TreeView15 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Fills ListView16 from the given path, or from textfile16 when the path is empty or Nothing.
    ''' Rows are split on "|", and the result is False if opening or reading throws.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
                      Optional ByVal sSeperator As String = "|") As Boolean

        Dim oList As New ArrayList
        Fill_TreeView16 = False
        Try
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"

            ' Creating the reader throws for a missing file, so the Exists test below is reached
            ' only for files that opened.
            Dim oStream As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    sLine = oStream.ReadLine
                    If sLine IsNot Nothing Then
                        Dim sRows() As String = sLine.Split(sSeperator)
                        Dim item As New ListViewItem(sRows)
                        ListView16.Items.Add(item)
                    End If
                Loop Until sLine Is Nothing
                oStream.Close()
            End If
            ' Reached only after every line of the file has been added to ListView16.
            Fill_TreeView16 = True
        Catch ex As Exception
        End Try
    End Function
End Class
